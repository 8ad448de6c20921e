' Windows Forms partial class holding the control fields, public settings and private state of a
' packing form whose grid lists SKU lines with quantity, unit and item status columns. The
' constructor builds the designer controls, and Dispose releases the component container before
' the base form cleans up.
Imports WMS_STD_Master
Imports WMS_STD_CONFIGURATION
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_RENLARIA_Packing_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_RENLARIA_Report
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPacking_V2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so handler methods can attach to their events through Handles clauses.
    ''' </summary>
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents btnConfirm As System.Windows.Forms.Button
    Friend WithEvents btnSubmitWithDraw As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnMemo As System.Windows.Forms.Button
    ''' <summary>
    ''' Grid columns of the detail line grid, also WithEvents so column events can be handled by
    ''' name.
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

    ''' <summary>
    ''' Public with a default of 0, so outside code can set it before the form is used.
    ''' </summary>
    Public SaveType As Integer = 0

    ''' <summary>
    ''' Starts as an empty list rather than Nothing, so Add and Count work at once.
    ''' </summary>
    Public ListPW_Index As List(Of String) = New List(Of String)()

    Private sbSQL As New Text.StringBuilder
    Private strSQL As String

    Private objStatus As enuOperation_Type

    Private _status As Integer = 0
    Private _Packing_Index As String = ""

    ''' <summary>
    ''' Builds the designer-defined controls before any other setup touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are freed only on an explicit Dispose, not from the finalizer path,
        ' and only when the container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case so the base Form releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
