Partial Class frmTransportLoadDoc
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Friend WithEvents dtpTransportManifest_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTransportJobType As System.Windows.Forms.Label
    Friend WithEvents cboTransportJobType As System.Windows.Forms.ComboBox
    Friend WithEvents lblTransportManifestNo As System.Windows.Forms.Label
    Friend WithEvents lblSO_Date As System.Windows.Forms.Label
    Friend WithEvents btnSeachSupplier As System.Windows.Forms.Button
    Friend WithEvents lblVehicleID As System.Windows.Forms.Label
    Friend WithEvents lblVehicleNo As System.Windows.Forms.Label
    Friend WithEvents txtVehicleNo As System.Windows.Forms.TextBox
    Friend WithEvents txtVehicleID As System.Windows.Forms.TextBox
    Friend WithEvents lblVehicleType As System.Windows.Forms.Label
    Friend WithEvents lblTailLicense_No As System.Windows.Forms.Label
    Friend WithEvents txtlblTailLicense_No As System.Windows.Forms.TextBox
    Friend WithEvents btnSearchDriver As System.Windows.Forms.Button
    Friend WithEvents lblDriver As System.Windows.Forms.Label
    Friend WithEvents btnDelTruckStaff As System.Windows.Forms.Button
    Friend WithEvents btnSearchTruckStaff As System.Windows.Forms.Button
    Friend WithEvents lblTruckStaff As System.Windows.Forms.Label
    Friend WithEvents btnDelDriver As System.Windows.Forms.Button
    Friend WithEvents lblSubRoute As System.Windows.Forms.Label
    Friend WithEvents lblRoute As System.Windows.Forms.Label
    Friend WithEvents tbpOnTruck As System.Windows.Forms.TabControl
    Friend WithEvents tbpTruck_Detail As System.Windows.Forms.TabPage
    Friend WithEvents tbpContainer_Detail As System.Windows.Forms.TabPage
    Friend WithEvents cboTripSeq As System.Windows.Forms.ComboBox
    Friend WithEvents lblTripSeq As System.Windows.Forms.Label
    Friend WithEvents chkContainerHaulage As System.Windows.Forms.CheckBox
    Friend WithEvents chkPickupReturnItem As System.Windows.Forms.CheckBox
    Friend WithEvents txtTrip_Description As System.Windows.Forms.TextBox
    Friend WithEvents lblTripDesc As System.Windows.Forms.Label
    Friend WithEvents lblDistributionCenter As System.Windows.Forms.Label
    Friend WithEvents lbSumWeight As System.Windows.Forms.Label
    Friend WithEvents lblSumVolume As System.Windows.Forms.Label
    Friend WithEvents txtVolume_Limit As System.Windows.Forms.TextBox
    Friend WithEvents txtWeight_Limit As System.Windows.Forms.TextBox
    Friend WithEvents grbItem_OnTruck As System.Windows.Forms.GroupBox
    Friend WithEvents lblPlan As System.Windows.Forms.Label
    Friend WithEvents lblLimit As System.Windows.Forms.Label
    Friend WithEvents lblSum As System.Windows.Forms.Label
    Friend WithEvents txtWeight_Sum As System.Windows.Forms.TextBox
    Friend WithEvents txtVolume_Sum As System.Windows.Forms.TextBox
    Friend WithEvents txtWeight_OnTruck As System.Windows.Forms.TextBox
    Friend WithEvents txtVolume_OnTruck As System.Windows.Forms.TextBox
    Friend WithEvents txtWeight_Plan As System.Windows.Forms.TextBox
    Friend WithEvents txtVolume_Plan As System.Windows.Forms.TextBox
    Friend WithEvents lblOnTruck As System.Windows.Forms.Label
    Friend WithEvents lblPercent As System.Windows.Forms.Label
    Friend WithEvents txtWeight_Percent As System.Windows.Forms.TextBox
    Friend WithEvents txtVolume_Percent As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents txtSumDoc_Sum As System.Windows.Forms.TextBox
    Friend WithEvents txtSumDoc_OnTruck As System.Windows.Forms.TextBox
    Friend WithEvents lblSumDoc As System.Windows.Forms.Label
    Friend WithEvents txtSumDoc_Plan As System.Windows.Forms.TextBox
    Friend WithEvents chkMultidrop As System.Windows.Forms.CheckBox
    Friend WithEvents txtTransportManifest_No As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSeal_No1 As System.Windows.Forms.TextBox
    Friend WithEvents txtContainer_No1 As System.Windows.Forms.TextBox
    Friend WithEvents lblBookingNo As System.Windows.Forms.Label
    Friend WithEvents lblContainer_No As System.Windows.Forms.Label
    Friend WithEvents lblContraine_Size As System.Windows.Forms.Label
    Friend WithEvents txtTruck_No As System.Windows.Forms.TextBox
    Friend WithEvents cboContainer_Size1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtTrasport_To As System.Windows.Forms.TextBox
    Friend WithEvents lblTransportTo As System.Windows.Forms.Label
    Friend WithEvents txtTransport_From As System.Windows.Forms.TextBox
    Friend WithEvents lblTransport_From As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtSeal_No2 As System.Windows.Forms.TextBox
    Friend WithEvents txtContainer_No2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboContainer_Size2 As System.Windows.Forms.ComboBox

#End Region

End Class
