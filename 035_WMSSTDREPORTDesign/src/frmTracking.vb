' A Windows Forms tracking form that declares a set of text columns for a data grid and four
' string settings, builds its controls through InitializeComponent when constructed, and frees its
' component container when disposed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTracking
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the columns WithEvents lets methods in this class attach to their events with
    ''' Handles clauses, and Friend access lets other code in the same assembly reach them. Each
    ''' field stays Nothing until it is assigned, so nothing may touch a column before it has been
    ''' created.
    ''' </summary>
    Friend WithEvents ColExp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty_Item As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderItem_Price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Weight_Net As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutOrder_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents outOrderItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutWithdrawItemLocation_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SO_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutWithdraw_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutWithdraw_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutTag_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutLocation_Alias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutSKU_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutSku_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutSKU_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutWithdraw_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutTotalQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutSKU_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutVolume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutPallet_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutPlot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutItemStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutWithdrawItemLocation_Add_By As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutMfg_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutExp_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Price_Out As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QtyItemOut As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' These four strings start as empty strings rather than Nothing, so string operations on them
    ''' before any assignment do not throw a NullReferenceException.
    ''' </summary>
    Dim _DEFAULT_ImagePath As String = ""
    Dim gstrFileName As String = ""
    Dim gstrLongFilePath As String = ""
    Dim gstrAppPath As String = ""

    ''' <summary>
    ''' InitializeComponent must run first in the constructor, because the column fields are unset
    ''' before it and any later setup code would otherwise find them still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, the call comes from the finalizer and managed objects must not
        ' be touched. The null check covers a form whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call always runs, even when the component container was skipped, so the base
        ' Form class still gets to run its own cleanup.
        MyBase.Dispose(disposing)
    End Sub

End Class
