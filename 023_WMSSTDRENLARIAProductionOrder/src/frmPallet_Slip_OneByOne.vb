' A designer-generated partial form declares the grid columns and input controls it uses for SKU,
' quantity, location, machinery, line and report selection. It also holds BarTender automation
' objects, expiry-date parts and production-order and plan values as fields. Win32 profile-writing
' and message-sending entry points are declared alongside. Dispose releases the designer component
' container before the base form releases its own resources.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPallet_Slip_OneByOne
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer added no components, and disposing is False
        ' on the finalizer path, where managed objects must not be touched.
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths so the window handle and child controls are released
        ' even when components was Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These six columns define one SKU grid row: a button column, then item name, quantity,
    ''' package name, package index and SKU index.
    ''' </summary>
    Friend WithEvents btn_SKU_Popup As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents col_SKUIteM_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SKUItemQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SKUItem_Package As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SKUItem_Package_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_skuindex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtCountPallet As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents cboItemStatus As System.Windows.Forms.ComboBox
    Friend WithEvents dtpOrderDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lblERPLocaiton As System.Windows.Forms.Label
    Friend WithEvents cboERPLocation As System.Windows.Forms.ComboBox
    Friend WithEvents lblTemp As System.Windows.Forms.Label
    Friend WithEvents txtTemp As System.Windows.Forms.TextBox
    Friend WithEvents cboMachinery As System.Windows.Forms.ComboBox
    Friend WithEvents lblMachinery As System.Windows.Forms.Label
    Friend WithEvents lblSelectReport As System.Windows.Forms.Label
    Friend WithEvents cboPrint As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblratioPackage As System.Windows.Forms.Label
    Friend WithEvents cboLine As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label


#Region " Constructor"

#End Region

#Region " Member Variable"

    ''' <summary>
    ''' The BarTender application and format are class fields, so every method of the form shares
    ''' the same instances.
    ''' </summary>
    Dim btApp As BarTender.ApplicationClass
    Dim btFormat As BarTender.Format



    ''' <summary>
    ''' Year, month and day are kept as separate integers instead of a single date value.
    ''' </summary>
    Dim expY As Integer
    Dim expM As Integer
    Dim expD As Integer
    Dim tempQty_Per_Pallet As Double

    Private _ProductionOrderTAG_No As String

    Private _ConditionSql As String

#End Region


#Region " Member Variable"
    'Popup Argument
    Private _ProductionOrder_Index As String
    Private _ProductionOrder_No As String
    Private _Sku_Id As String

    'Document Argument
    Private _Expected_Delivery_Date As String
    Private _ProductionOrderTAG_Index As String
    Private Pallet_No As String
    'Create Plan Argument
    Private _DocumentPlan_Index As String
    Private _DocumentPlan_No As String
    Private _DocumentPlan_Date As String
    Private _Total_Qty As Double
    Private _Qty As Double
    Private _Qty_Per_Pallet As Double
    Private _Received_Qty As Double
    Private _Remain_Qty As Double
    Private _DocumentType_Index As String
    Private _Sku_NameTH As String
    Private _Sku_NameEN As String
    Private _Package_Name As String
    Private _Package_Index As String
    Private _DocumentPlanItem_Index As String
    Private _Min_Recive_Qty As Double
    Private _QtyBaseUnit As Double
    ''' <summary>
    ''' objStatus is Public, so code outside the form can set the operation type before the form
    ''' uses it.
    ''' </summary>
    Public objStatus As enuOperation_Type

#End Region

#Region " SendMessage "
    ''' <summary>
    ''' HWND_BROADCAST addresses every top-level window, and WM_WININICHANGE is the message that
    ''' tells windows a win.ini setting changed.
    ''' </summary>
    Const HWND_BROADCAST As Long = &HFFFF&
    Const WM_WININICHANGE As Long = &H1A
    ''' <summary>
    ''' The Alias names the ANSI entry points, so String arguments are marshalled as ANSI text.
    ''' </summary>
    Private Declare Function WriteProfileString Lib "kernel32" Alias "WriteProfileStringA" (ByVal lpszSection As String, ByVal lpszKeyName As String, ByVal lpszString As String) As Long
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Long, ByVal wMsg As Long, ByVal wParam As Long, ByVal lparam As String) As Long
#End Region

End Class
