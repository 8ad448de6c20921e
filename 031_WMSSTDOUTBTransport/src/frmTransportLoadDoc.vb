' Holds the control fields, mode flags and startup state for a transport load document form, whose
' layout is built by InitializeComponent. Callers pick a mode through the Manifest_Mode
' constructor, which first runs the parameterless constructor to build the controls and then
' stores the mode in SaveType. Dispose releases the designer's component container before the base
' form cleans up.
Imports WMS_STD_OUTB_Transport_Datalayer
Imports System.Data.SqlClient
Imports WMS_STD_Formula
Imports WMS_STD_Master.clsMaster_Common
Imports WMS_STD_Master_Datalayer.clsMaster_DL
Imports WMS_STD_OUTB_SO.clsSales_Order_BL
Imports WMS_STD_OUTB_SO_Datalayer.clsSales_Order_DL
Imports WMS_STD_CONFIGURATION.clsProfile_BL

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTransportLoadDoc
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets Handles clauses in the form's other partial code bind
    ''' to their events.
    ''' </summary>
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents lblComment As System.Windows.Forms.Label
    Friend WithEvents chkTransportToDC As System.Windows.Forms.CheckBox
    Friend WithEvents cboDistributionCenter As System.Windows.Forms.ComboBox
    Friend WithEvents cboSubRoute As System.Windows.Forms.ComboBox
    Friend WithEvents cboRoute As System.Windows.Forms.ComboBox
    Friend WithEvents cboTruckStaff As System.Windows.Forms.ComboBox
    Friend WithEvents cboDriver As System.Windows.Forms.ComboBox
    Friend WithEvents lblHandlingType As System.Windows.Forms.Label
    Friend WithEvents cboHandlingType As System.Windows.Forms.ComboBox
    Friend WithEvents btnSeachCustomer As System.Windows.Forms.Button
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents cboVehicleType As System.Windows.Forms.ComboBox
    Friend WithEvents txtWorker As System.Windows.Forms.TextBox
    Friend WithEvents lblWorker As System.Windows.Forms.Label
    Friend WithEvents lblCarrier As System.Windows.Forms.Label
    Friend WithEvents btnCarrier As System.Windows.Forms.Button
    Friend WithEvents txtCarrier_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtCarrier_ID As System.Windows.Forms.TextBox
    Friend WithEvents lblConsignee As System.Windows.Forms.Label
    Friend WithEvents btnConsignee As System.Windows.Forms.Button
    Friend WithEvents txtConsignee_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtConsignee_Id As System.Windows.Forms.TextBox
    Friend WithEvents lblReservedLocation As System.Windows.Forms.Label
    Friend WithEvents btnCustomer_Shipping_Location As System.Windows.Forms.Button
    Friend WithEvents txtShipping_Location_ID As System.Windows.Forms.TextBox
    Friend WithEvents txtShipping_Location_Name As System.Windows.Forms.TextBox
    Friend WithEvents lblDocumentType As System.Windows.Forms.Label
    Friend WithEvents cboDocumentType As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Stays 0, which is enumTripAction.AddNew, when the parameterless constructor is used, so a
    ''' form opened without a mode behaves as a new-entry form.
    ''' </summary>
    Public SaveType As Integer = 0

    ''' <summary>
    ''' SaveType values: AddNew draws a new manifest, Edit keeps the one set on the form.
    ''' </summary>
    Public Enum enumTripAction As Integer
        AddNew = 0
        Edit = 1
    End Enum

    ''' <summary>
    ''' How callers that name this form frmTransportManifest open it: ADD is SaveType AddNew, EDIT is Edit.
    ''' </summary>
    Public Enum Manifest_Mode As Integer
        ''' <summary>
        ''' Each member takes its value from enumTripAction, so ADD is 0 and EDIT is 1, and the
        ''' integer written to SaveType matches the trip action values.
        ''' </summary>
        ADD = enumTripAction.AddNew
        EDIT = enumTripAction.Edit
    End Enum

    ''' <summary>
    ''' 0 until a save succeeds, then 1.
    ''' </summary>
    Public Status As Integer = 0

    ''' <summary>
    ''' Me.New() must come first, because it runs InitializeComponent and the controls do not exist
    ''' until it returns; for example, New(Manifest_Mode.EDIT) builds the controls and then leaves
    ''' SaveType at 1.
    ''' </summary>
    Public Sub New(ByVal pMode As Manifest_Mode)
        Me.New()
        SaveType = pMode
    End Sub

    Private _dataTable As DataTable

    Private tmpTransportManifest_Index As String = ""
    Private tmpTransportManifest_No As String = ""
    Private _TransportManifest_Index As String = ""
    Private _IsSubManifest As Integer = 0
    Private _Process_Id As Integer = 1

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container may be Nothing, and it is only released on an explicit Dispose
        ' call, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path so the form's own handles and child controls are still
        ' released.
        MyBase.Dispose(disposing)
    End Sub

End Class
