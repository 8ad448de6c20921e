' Declares a designer-generated Windows Forms form whose partial class holds its DataGridView
' text-box column fields and two state fields, plus a Dispose override that releases the
' designer's component container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmJobOrderProductList
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each column is declared Friend WithEvents, so Handles clauses in the class can bind to its
    ''' events and code in the same assembly can reach it; renaming one breaks those references.
    ''' </summary>
    Friend WithEvents col_Package_Total_Qty_Top As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Plot_Top As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ItemStatus_Des_Top As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ItemStatus_Index_Top As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PalletType_Index_Top As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_OrderItem_Index_Top As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Tag_Top As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Sku_Index_Top As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SKU_Top As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Package_Qty_Location_Top As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Weight_Top As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Volume_Top As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PalletQty2_Top As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ItemDefinition_Index_Top As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Serial_No_Top As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Reference1_Top As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Reference2_Top As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "Variable"

    ''' <summary>
    ''' Until assigned, this holds the default value of enmGenTag_Type.
    ''' </summary>
    Dim _DEFAULT_AUTO_TAG As enmGenTag_Type


    'Edit Status
    Private objStatus As enuOperation_Type

    'Current select row for column Order Item

    'PutAway

#End Region '--Variable


#Region "Init and Dispose"

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call; on the finalizer path managed
        ' objects may already be collected, so the container is left alone. The container stays
        ' Nothing when the designer added no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form always releases its window handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

#End Region 'Initial and Dispose

End Class
