' A Windows Forms dialog, marked as designer-generated, that holds an operation mode, three string
' keys and grid columns plus end-value text boxes for warehouse locations. The constructor builds
' the controls, and Dispose releases the component container before handing off to the base form.
Imports System.Data.SqlClient
Imports GarteMex.clsReceiving_Order

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmLocationReserve
    Inherits System.Windows.Forms.Form

#Region "Defind Variable"

    ''' <summary>
    ''' Starts in ADDNEW mode.
    ''' </summary>
    Private _Operation_Type As enuOperation_Type = enuOperation_Type.ADDNEW
    ''' <summary>
    ''' The three keys start as empty strings rather than Nothing, so string comparisons and
    ''' concatenation on them never meet a null reference.
    ''' </summary>
    Private _Reserve_Index As String = ""
    Private _Customer_Index As String = ""
    Private _SKU_index As String = ""
#End Region

#Region "Properties"
#End Region

    ''' <summary>
    ''' InitializeComponent must run before any WithEvents control below is touched, or those fields
    ''' are still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose call, not from the finalizer
            ' path, and only if the container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is disposed even when releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents col_Warehouse_des_L As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Room_L As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Lock_L As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Row_L As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Depth_L As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Zone_des_L As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Action_Id_L As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_LocationType_des_L As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtDepth_End As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtLevel_End As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtRow_End As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
