' Designer half of a packing-to-order form. It releases the form's components on disposal,
' declares the DataGridView columns used for packing lines, and holds order, order-item, location
' and operation-type state for the form's other code.
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_RENLARIA_Packing.BusinessLayer
Imports WMS_STD_RENLARIA_Report

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPackingToOrder
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The designer creates components only once the form has container-owned parts. The
        ' disposing check means a finalizer call (disposing False) skips managed cleanup and only
        ' the base class runs.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form's own handle and child controls are
        ' released even when there is nothing in components to dispose.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each column field is declared WithEvents, so any Handles clause in the class can bind to it.
    ''' Declaration order here does not set the grid's display order.
    ''' </summary>
    Friend WithEvents col_SKU_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SKU_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_SKU_Popup As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents col_SKU_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ProductName_th As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SKU_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnPO_Item As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Invoice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Plan_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbo_Receive_Package As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cbo_PalletType As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Col_location As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Net_Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ItemStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_ItemStatus As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents col_Pallet_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Pallet_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Plot As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Col_Mfg_Date and col_Exp_Date use CalendarColumn from WMS_STD_Master, not a standard
    ''' DataGridView column type.
    ''' </summary>
    Friend WithEvents Col_Mfg_Date As WMS_STD_Master.CalendarColumn
    Friend WithEvents chk_Mfg_Date As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents chkExp_date As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col_Exp_Date As WMS_STD_Master.CalendarColumn
    Friend WithEvents col_ItemDefinition As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_ItemDefinition As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents col_Reference As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Reference2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Coment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Serial_No As System.Windows.Forms.DataGridViewTextBoxColumn

#Region " Variables "

    ''' <summary>
    ''' Index of the order header
    ''' </summary>
    Private _orderIndex As String

    ''' <summary>
    ''' A Dim at class level is Private, and until it is assigned it holds the enum's zero value.
    ''' </summary>
    Dim objStatus As enuOperation_Type

    ''' <summary>
    ''' _order_index is separate from _orderIndex above, so setting one leaves the other unchanged.
    ''' </summary>
    Private _order_index As String

    ''' <summary>
    ''' These string fields stay Nothing until assigned, so code reading them first must allow for
    ''' Nothing.
    ''' </summary>
    Private _OrderItem_Id As String
    Private _LocationID As String

#End Region

End Class
