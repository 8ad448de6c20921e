' Declares one part of a Windows Forms form class: a designer-style Dispose override, a set of
' DataGridViewTextBoxColumn fields declared WithEvents, a block of private working fields with
' their starting values, and a constructor that calls InitializeComponent. Nothing shown here
' reads or writes the private fields after they are initialized. Their use, and any order of calls
' among them, comes from other parts of the partial class. Because the class is Partial, every
' member declared here belongs to the same instance as the members in those parts.
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Imports BelvaLia_Datalayer
Imports WMS_STD_Master


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmStorageChargeDaily_Calculate
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the component container throws,
        ' so the base Form always gets to release its own resources.
        Try
            ' When disposing is False the call comes from finalization, where other managed
            ' objects may already be gone, so the container is disposed only on an explicit
            ' Dispose. A container that is Nothing is simply skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' Friend WithEvents lets any method with a Handles clause for these columns receive their
    ''' events, and the handlers follow whatever column object is later assigned to the field. Each
    ''' field stays Nothing until something assigns it.
    ''' </summary>
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Charge_Value As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_StorageDay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_StorageGroupDay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Charge_Storage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OverFlow_Rental_Unit_Charge_desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Storage_Charge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OverFlow As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total_Qty_OverFlow_BF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total_Qty_OverFlow_IN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total_Qty_OverFlow_OUT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total_Qty_OverFlow_BAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total_Qty_OverFlow As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight_OverFlow_BF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight_OverFlow_IN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight_OverFlow_OUT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight_OverFlow_BAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight_OverFlow As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Volume_OverFlow_BF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Volume_OverFlow_IN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Volume_OverFlow_OUT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Volume_OverFlow_BAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Volume_OverFlow As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RT_OverFlow_BF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RT_OverFlow_IN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RT_OverFlow_OUT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RT_OverFlow_BAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RT_OverFlow As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pallet_OverFlow_BF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pallet_OverFlow_IN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pallet_OverFlow_OUT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pallet_OverFlow_BAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pallet_OverFlow As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Overflow_Value As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Overflow_Value_StorageDay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OverFlow_Rental_Unit_desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Charge_Overflow As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Overflow_Charge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RentalFix_Storage_Charge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FreeDay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total_Qty_FreeDay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight_FreeDay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Volume_FreeDay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pallet_FreeDay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Unlike the DataTable fields below, this one has no New initializer and stays Nothing until
    ''' assigned, so code reading it must check for Nothing first.
    ''' </summary>
    Private _dtReturnValue As DataTable
    Private _Order_Nos As String = ""
    Private _Ref_Nos As String = ""
    Private _boolOnlyCalStockOut As Boolean = False
    ''' <summary>
    ''' Field initializers run during construction, before the constructor body calls
    ''' InitializeComponent. These DataTables therefore exist from the start as empty tables with no
    ''' columns or rows, and are never Nothing unless reassigned.
    ''' </summary>
    Private _dtDataSource As New DataTable   ' dtb Data source
    Private _dtDataSourceOrderItem As New DataTable   ' dtb Data source
    Private _strCondition As String = ""
    Private _boolPallet_Location As Boolean = False
    Private _OrderOROrderItem_Indexs As String = ""
    Private _DtWithDrawOut As New DataTable
    Private _DtDocRefCharge As New DataTable
    ''' <summary>
    ''' The DataRow starts as Nothing; only the DataTable beside it is created up front.
    ''' </summary>
    Private _odrStorageCharge_Config As System.Data.DataRow
    Private _odtStorageCharge_Config As New DataTable
    ''' <summary>
    ''' Both DateTime fields have no initializer, so each starts at the language default,
    ''' DateTime.MinValue.
    ''' </summary>
    Private _dMinTransaction_Date As DateTime
    Private _dMaxTransaction_Date As DateTime
    ''' <summary>
    ''' These two counters start at 1 while the numeric fields after them start at 0, so either
    ''' count, if read before it is assigned, already reports one.
    ''' </summary>
    Private _intCountCalendaGroupDay As Integer = 1
    Private _intCountCalendaDay As Integer = 1
    Private _dblCharge_Value_BF As Double = 0
    Private _dblOverflow_Value_BF As Double = 0
    Private _dblCharge_Value_IN_GroupCalendaDay As Double = 0
    Private _dblOverflow_Value_IN_GroupCalendaDay As Double = 0
    ''' <summary>
    ''' The explicit = 0 on these Integer and Double fields matches their language default and
    ''' changes nothing.
    ''' </summary>
    Private _intNumDay As Integer = 0
    Private _intNumGroupDay As Integer = 0
    Private _intNumDayMod As Integer = 0
    Private _dEndGroupDay As Date
    Private _boolSplitDay As Boolean = False
    Private _boolCalculate As Boolean = False
    Private _Minimumrate As Double = 0
    Private _dblRT_BF As Double = 0
    ''' <summary>
    ''' These two strings have no initializer and start as Nothing, unlike the string fields above,
    ''' which start as empty strings. VB's = operator treats Nothing and "" as equal, but calling a
    ''' member such as Length on Nothing throws.
    ''' </summary>
    Private _Invoice_Index As String
    Private _Customer_Index As String

    ''' <summary>
    ''' InitializeComponent is called first so that anything it sets up exists before any further
    ''' initialization placed after it.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
End Class
