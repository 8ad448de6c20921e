' Declares the designer half of the layout settings form: it disposes the form's component
' container and declares the toolbar, panel, menu and grid-column controls. It also holds the
' form's private state: layout defaults, generation flags, type-name strings for shapes and text
' boxes, and the point, rectangle and flag fields used while drawing by mouse. The constructor
' builds the designer controls before anything else can use them.
#Region "Imports..."
Imports System.Drawing.Imaging
Imports WMS_STD_VRWareHouse.WMS_STD_Formula.clsFunc
Imports WMS_STD_VRWareHouse.WMS_STD_Formula.clsExecute
Imports WMS_STD_VRWareHouse.WMS_STD_Formula.clsCushy
Imports WMS_STD_VRWareHouse.WMS_STD_Formula.clsGenerateSQL
Imports WMS_STD_VRWareHouse.WMS_STD_Formula.frmMsg
Imports WMS_STD_VRWareHouse.Master.ModuleFreeze_Header
Imports WMS_STD_VRWareHouse.Master.frmSearch
Imports System.Drawing.Drawing2D
Imports WMS_STD_VRWareHouse.Master.Class_Structure

#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSetting_Layout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not from the finalizer path, and
        ' only if the container was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed in both cases, so its own handle is released even when there
        ' is no component container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in this partial class attach event code to these
    ''' toolbar, panel, menu and grid-column controls.
    ''' </summary>
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtScreenWidth As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtScreenHeight As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents btnSetScreen As System.Windows.Forms.ToolStripButton
    Friend WithEvents pnlScroll As System.Windows.Forms.Panel
    Friend WithEvents SortToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ASCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DESCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents col_Lock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Row As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Level As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Depth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Location_Alias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SortAsc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Split As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_LocationType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_LocationType_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Zone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Zone_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Layout_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Location_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton

#Region "Variable Public"
    ''' <summary>
    ''' Each form instance gets its own PickBox, created with the form.
    ''' </summary>
    Private _PickBox As New PickBox
    Private _Layout_Index As String = ""
    Private _status_Gen_LToR As Boolean = False
    Private _status_Gen_UToD As Boolean = False
    ''' <summary>
    ''' These three strings hold full type names, which match what GetType().ToString() returns for
    ''' a rectangle shape, an oval shape and a TextBox.
    ''' </summary>
    Private _strType_Box = "Microsoft.VisualBasic.PowerPacks.RectangleShape"
    Private _strType_Circle As Object = "Microsoft.VisualBasic.PowerPacks.OvalShape"
    Private _strType_Text As Object = "System.Windows.Forms.TextBox"
    ''' <summary>
    ''' These three fields stay Nothing until code assigns them; declaring them here does not create
    ''' them.
    ''' </summary>
    Private ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private Box As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private Label As Label
    Private Count As Integer = 0
    ''' <summary>
    ''' This starts as a plain Object instance rather than Nothing.
    ''' </summary>
    Private tmpObject As Object = New Object
    ''' <summary>
    ''' Image path and background defaults start empty, and the colour starts at 0.
    ''' </summary>
    Private _DEFAULT_IMAGE_PATH_LAYOUT As String = ""
    Private _DEFAULT_LAYOUT_BG_IMAGE As String = ""
    Private _DEFAULT_LAYOUT_BG_COLOR As Integer = 0
    Dim RC As System.Drawing.Rectangle
    Dim screenPtA As Point 'ตัวแปรรับจุดเริ่มต้นของการวาดเส้น
    Dim screenPtB As Point 'ตัวแปรสำหรับการเก็บจุดสิ้นสุดของเส้น
    ''' <summary>
    ''' Class-level Dim fields are Private, and this flag starts False.
    ''' </summary>
    Dim Drag As Boolean = False


#End Region

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control above is Nothing until
    ''' it creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
