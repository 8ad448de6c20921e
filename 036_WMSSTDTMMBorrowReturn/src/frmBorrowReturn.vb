' Holds part of a Windows Forms form: its disposal of designer components, the grid column fields,
' and private state fields with their starting values. The constructor builds the controls through
' InitializeComponent, and the other fields wait for the form's other code to read and set them.
Imports WMS_STD_TMM_BorrowReturn_Datalayer
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_CONFIGURATION

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBorrowReturn
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose (disposing True); components
        ' stays Nothing when no designer component needed a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form's cleanup runs on both paths, whether or not components existed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods bind to these columns through Handles clauses.
    ''' </summary>
    Friend WithEvents Col_ItemStatus_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_From_Location_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_To_Location_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ItemQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Item_Package_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_NetW As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_CustomerIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Pall_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Mfg_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Exp_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ChkBorrow As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty2 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' These strings start as empty strings and the numbers as zero, so the first reads never see
    ''' Nothing.
    ''' </summary>
    Private _AssetLocationBalance_Index As String = ""
    Private _Asset_No As String = ""
    Private _AssetSerial_No As String = ""
    Private _isSerail As Boolean = False
    Private _tmpLocation_Alias As String = ""
    Private _tmpTotalQty_PutAway As Double = 0
    Private _tmpQty_PutAway As Double = 0

    Private _intDefaultProcess_ID As Integer = 14
    Private _strDefaultStatus_Index As String = ""
    Private _strDefaultLocation_Index As String = ""
    Private _strDefaultItemStatus As String = ""
    Private _strDefaultLocation_Alias As String = ""
    Public DocumentStatusValue As String = ""

    ''' <summary>
    ''' Unlike the other string fields, this one has no initializer and starts as Nothing, so a test
    ''' against "" fails until it is set.
    ''' </summary>
    Private _BorrowReturn_Index As String
    Private _gBeginEditValue_Qty As Double = 0
    Private _gBeginEditRemain_Qty As Double = 0
    ''' <summary>
    ''' Until set, this holds the enum's zero value.
    ''' </summary>
    Public statusFrm As enuOperation_Type

    ''' <summary>
    ''' InitializeComponent must run before any control or column field is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
