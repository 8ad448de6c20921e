' Declares the designer-managed shell of a Windows Forms window whose grid columns cover sales
' orders and transport manifests, including masked-edit time columns, a status combo-box column, a
' check-box column and a per-row button column. Controls are declared Friend WithEvents so
' handlers in the class can attach with Handles clauses and code in the same assembly can reach
' them. The constructor runs InitializeComponent first, so the controls exist before any other
' member touches them. Private fields hold a remembered row and column position, a date format, a
' transport-datetime switch and the current manifest keys and rows, shared by the form's members.
' Dispose frees the components container and then the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTransportSO_POD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for components registered to the form; it can be Nothing when none were added,
    ''' which is why Dispose checks it before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents col_SODocumentType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SO_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' These time columns use the masked-edit column type from WMS_STD_Master rather than a plain
    ''' text box column, so their cells are edited through a mask instead of free text.
    ''' </summary>
    Friend WithEvents col_Expected_Delivery_Date As WMS_STD_Master.DataGridViewMaskedEditColumn
    Friend WithEvents col_Time_ExpectedDocPickup As WMS_STD_Master.DataGridViewMaskedEditColumn
    Friend WithEvents col_Time_ExpectedDeliveryToDestination_Remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Status_Manifest As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Weight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Volume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DistributionCenter As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Postcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Route As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SubRoute As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Invoice_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Reference_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Add_by As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewMaskedEditColumn1 As WMS_STD_Master.DataGridViewMaskedEditColumn
    Friend WithEvents DataGridViewMaskedEditColumn2 As WMS_STD_Master.DataGridViewMaskedEditColumn
    Friend WithEvents DataGridViewMaskedEditColumn3 As WMS_STD_Master.DataGridViewMaskedEditColumn
    Friend WithEvents DataGridViewMaskedEditColumn4 As WMS_STD_Master.DataGridViewMaskedEditColumn
    Friend WithEvents DataGridViewMaskedEditColumn5 As WMS_STD_Master.DataGridViewMaskedEditColumn
    Friend WithEvents DataGridViewMaskedEditColumn6 As WMS_STD_Master.DataGridViewMaskedEditColumn
    Friend WithEvents DataGridViewMaskedEditColumn7 As WMS_STD_Master.DataGridViewMaskedEditColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents col_SalesOreder_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_System_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SalesOrder_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TransportManifestItem_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TransportManifest_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_SalesOrder_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Trip_Sequence As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Vehicle_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_CustomerShipping_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_CustomerShippingLocation As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A combo-box column, so a status cell is picked from the column's item list rather than
    ''' typed.
    ''' </summary>
    Friend WithEvents cboSalesOrder_Status As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents col_Time_DeliveryToDestination As WMS_STD_Master.DataGridViewMaskedEditColumn
    Friend WithEvents col_Time_DocReturnedToDC As WMS_STD_Master.DataGridViewMaskedEditColumn
    Friend WithEvents col_Time_DocReturnedToSource As WMS_STD_Master.DataGridViewMaskedEditColumn
    Friend WithEvents col_Time_DocConfirmedByOwner As WMS_STD_Master.DataGridViewMaskedEditColumn
    Friend WithEvents col_Time_DocReturnedToOwner As WMS_STD_Master.DataGridViewMaskedEditColumn
    Friend WithEvents col_Mile_AtDestination As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Weight_Shipped As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Volume_Shipped As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Qty_Shipped As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Check-box column whose cells hold a Boolean value per row.
    ''' </summary>
    Friend WithEvents col_chkResult As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' A button column does not raise a Click event of its own; a press shows up on the owning grid
    ''' as CellContentClick for this column.
    ''' </summary>
    Friend WithEvents btnDetail As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents col_Remark As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TransportManifestNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_TransportManifest_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Customer_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnEditManifest As System.Windows.Forms.Button
    Friend WithEvents btnShowPOD_Pending As System.Windows.Forms.Button

    ''' <summary>
    ''' Starts at 0, which is also the index of the first grid row, so the default cannot be told
    ''' apart from a real first-row position.
    ''' </summary>
    Private tmpRow_Index As Integer = 0
    ''' <summary>
    ''' Paired with tmpRow_Index to remember a column by name; stays empty until assigned.
    ''' </summary>
    Private tmpColumn_Name As String = ""

    ''' <summary>
    ''' Defaults to True, so any behaviour gated on it is on unless code switches it off.
    ''' </summary>
    Private _IsUSE_TRANSPORT_DATETIME As Boolean = True
    ''' <summary>
    ''' .NET custom format: two-digit day, two-digit month, four-digit year; the slash is replaced
    ''' by the current culture's date separator unless escaped.
    ''' </summary>
    Private _CustomFormat_Date As String = "dd/MM/yyyy"

    ''' <summary>
    ''' Dim at class level declares a Private field, same as the fields above.
    ''' </summary>
    Dim _TransportManifest_Index As String = ""
    Dim _TransportManifestItem_Index As String = ""
    ''' <summary>
    ''' Holds Nothing until assigned, so any member reading it must assign it first or test for
    ''' Nothing before indexing.
    ''' </summary>
    Dim _drArrTransportManifest As DataRow()
    ''' <summary>
    ''' Kept as an Integer rather than a Boolean, defaulting to 0.
    ''' </summary>
    Dim _IsSubManifest As Integer = 0

    ''' <summary>
    ''' InitializeComponent must run before anything reads the WithEvents fields, since they are
    ''' Nothing until it creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so components.Dispose is never called on Nothing; when disposing
        ' is False (the finalizer path) managed objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether or not the container was disposed, so the base form always releases its
        ' window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
