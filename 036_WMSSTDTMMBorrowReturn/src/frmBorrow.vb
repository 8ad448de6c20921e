<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBorrow
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is true only for an explicit Dispose call. The check also covers a form whose
        ' designer created no components, so the container was never created and is still Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form must always release its window handle and child controls, even when
        ' disposing is False, so this call stays outside the If.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Col_Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_CustomerIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Pall_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Mfg_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Exp_Date As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "Variable"
    ''' <summary>
    ''' These Private fields all start with a value: the strings as "", the flag as False and the
    ''' quantities as 0. None of them is Nothing before first use.
    ''' </summary>
    Private _AssetLocationBalance_Index As String = ""
    Private _Asset_No As String = ""
    Private _AssetSerial_No As String = ""
    Private _isSerail As Boolean = False
    Private _tmpLocation_Alias As String = ""
    ''' <summary>
    ''' These are Double, so running sums can carry small binary rounding errors. Compare them with
    ''' a tolerance rather than with an exact equality test.
    ''' </summary>
    Private _tmpTotalQty_PutAway As Double = 0
    Private _tmpQty_PutAway As Double = 0

    ''' <summary>
    ''' Dim at class level declares a Private field, the same as the Private fields above. _seq
    ''' starts as an empty string.
    ''' </summary>
    Dim _seq As String = ""
    ''' <summary>
    ''' This field starts at 13 and keeps that value unless something assigns it. It is Private, so
    ''' only this class can change it.
    ''' </summary>
    Dim _intDefaultProcess_ID As Integer = 13    'ค่า default ของ process id รับมาจากหน้าจอ menu
    ''' <summary>
    ''' These default index and alias fields start as empty strings. Code that reads them before
    ''' they are filled gets "" rather than Nothing.
    ''' </summary>
    Dim _strDefaultStatus_Index As String = ""       'ใช้เก็บ status not receive index
    Dim _strDefaultLocation_Index As String = ""         'ใช้เก็บ location fresh idle index
    Dim _strDefaultItemStatus As String = ""   'ใช้เก็บ default currently stock item
    Dim _strDefaultLocation_Alias As String = ""         'ใช้เก็บ location fresh idle name

    ''' <summary>
    ''' This field is Public and starts as "", so a caller can set it before the form is shown.
    ''' </summary>
    Public DocumentStatusValue As String = ""

#End Region


#Region "Variables For Borrow"

    ''' <summary>
    ''' This field has no initializer, so it starts as Nothing, unlike the other string fields here,
    ''' which start as "". Any emptiness check on it has to handle Nothing as well as "".
    ''' </summary>
    Private _Borrow_Index As String      'ใช้เก็บ Borrow_Index ที่ได้จาก store procedure

    ''' <summary>
    ''' An enum field with no initializer starts at the member whose underlying value is 0 until a
    ''' caller assigns it.
    ''' </summary>
    Public statusFrm As frmBorrow.enuOperation_Type
#End Region

    ''' <summary>
    ''' Every control field stays Nothing until InitializeComponent runs. Any setup code added to
    ''' this constructor must come after that call, or it will hit a null reference.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
