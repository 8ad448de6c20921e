Partial Class frmZoneConfig
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmZoneConfig))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        tab = New System.Windows.Forms.TabControl
        tabSku = New System.Windows.Forms.TabPage
        lbCountRows = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        txtSeachSkuId = New System.Windows.Forms.TextBox
        btnSearch = New System.Windows.Forms.Button
        lblCustomer = New System.Windows.Forms.Label
        btnCustomer = New System.Windows.Forms.Button
        txtCustomer_Id = New System.Windows.Forms.TextBox
        chkAll_Sku = New System.Windows.Forms.CheckBox
        GroupBox34 = New System.Windows.Forms.GroupBox
        grdSku_R = New System.Windows.Forms.DataGridView
        DataGridViewTextBoxColumn112 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn113 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn114 = New System.Windows.Forms.DataGridViewTextBoxColumn
        btnSkuShift_L = New System.Windows.Forms.Button
        btnSkuShiftAll_R = New System.Windows.Forms.Button
        btnSkuShift_R = New System.Windows.Forms.Button
        btnSkuShiftAll_L = New System.Windows.Forms.Button
        GroupBox31 = New System.Windows.Forms.GroupBox
        grdSku_L = New System.Windows.Forms.DataGridView
        Co_Sku_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Co_Sku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Co_Str1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        tabCustomer = New System.Windows.Forms.TabPage
        chkAll_Customer = New System.Windows.Forms.CheckBox
        GroupBox2 = New System.Windows.Forms.GroupBox
        grdCustomer_R = New System.Windows.Forms.DataGridView
        col_Customer_Index_R = New System.Windows.Forms.DataGridViewTextBoxColumn
        col_CustomerId_R = New System.Windows.Forms.DataGridViewTextBoxColumn
        col_CustomerName_R = New System.Windows.Forms.DataGridViewTextBoxColumn
        GroupBox1 = New System.Windows.Forms.GroupBox
        grdCustomer_L = New System.Windows.Forms.DataGridView
        col_CustomerIndex_L = New System.Windows.Forms.DataGridViewTextBoxColumn
        col_CustomerId_L = New System.Windows.Forms.DataGridViewTextBoxColumn
        colCustomer_Name_L = New System.Windows.Forms.DataGridViewTextBoxColumn
        btnCustomerShift_L = New System.Windows.Forms.Button
        btnCustomerShiftAll_R = New System.Windows.Forms.Button
        btnCustomerShift_R = New System.Windows.Forms.Button
        btnCustomerShiftAll_L = New System.Windows.Forms.Button
        tabDocType = New System.Windows.Forms.TabPage
        chkAll_DocumentType = New System.Windows.Forms.CheckBox
        GroupBox3 = New System.Windows.Forms.GroupBox
        grdDocType_R = New System.Windows.Forms.DataGridView
        Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        btnDocTypeShift_L = New System.Windows.Forms.Button
        btnDocTypeShiftAll_R = New System.Windows.Forms.Button
        btnDocTypeShift_R = New System.Windows.Forms.Button
        btnDocTypeShiftAll_L = New System.Windows.Forms.Button
        GroupBox4 = New System.Windows.Forms.GroupBox
        grdDocType_L = New System.Windows.Forms.DataGridView
        col_DocumentTypeIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        col_DocumentTypeId = New System.Windows.Forms.DataGridViewTextBoxColumn
        col_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        tabProductype = New System.Windows.Forms.TabPage
        chkAll_ProductType = New System.Windows.Forms.CheckBox
        GroupBox5 = New System.Windows.Forms.GroupBox
        grdProductType_R = New System.Windows.Forms.DataGridView
        DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn
        GroupBox6 = New System.Windows.Forms.GroupBox
        grdProductType_L = New System.Windows.Forms.DataGridView
        col_ProductTypeIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        col_ProductIdType = New System.Windows.Forms.DataGridViewTextBoxColumn
        col_ProductTypeDescription = New System.Windows.Forms.DataGridViewTextBoxColumn
        btnProductTypeShift_L = New System.Windows.Forms.Button
        btnProductTypeShiftAll_R = New System.Windows.Forms.Button
        btnProductTypeShift_R = New System.Windows.Forms.Button
        btnProductTypeShiftAll_L = New System.Windows.Forms.Button
        tabItemStatus = New System.Windows.Forms.TabPage
        chkAll_Status = New System.Windows.Forms.CheckBox
        GroupBox7 = New System.Windows.Forms.GroupBox
        grdStatusProduct_R = New System.Windows.Forms.DataGridView
        DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn
        GroupBox8 = New System.Windows.Forms.GroupBox
        grdStatusProduct_L = New System.Windows.Forms.DataGridView
        col_ItemStatusIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        col_ItemStatusId = New System.Windows.Forms.DataGridViewTextBoxColumn
        col_StatusDescription = New System.Windows.Forms.DataGridViewTextBoxColumn
        btnStatusProductShift_L = New System.Windows.Forms.Button
        btnStatusProductShiftAll_R = New System.Windows.Forms.Button
        btnStatusProductShift_R = New System.Windows.Forms.Button
        btnStatusProductShiftAll_L = New System.Windows.Forms.Button
        tabPagekage = New System.Windows.Forms.TabPage
        chkAll_Package = New System.Windows.Forms.CheckBox
        GroupBox9 = New System.Windows.Forms.GroupBox
        grdPackage_R = New System.Windows.Forms.DataGridView
        DataGridViewTextBoxColumn115 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn116 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn117 = New System.Windows.Forms.DataGridViewTextBoxColumn
        GroupBox10 = New System.Windows.Forms.GroupBox
        grdPackage_L = New System.Windows.Forms.DataGridView
        col_PackageIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        col_PackageId = New System.Windows.Forms.DataGridViewTextBoxColumn
        col_PackageDescription = New System.Windows.Forms.DataGridViewTextBoxColumn
        btnPackageShift_L = New System.Windows.Forms.Button
        btnPackageShiftAll_R = New System.Windows.Forms.Button
        btnPackageShift_R = New System.Windows.Forms.Button
        btnPackageShiftAll_L = New System.Windows.Forms.Button
        btnExit = New System.Windows.Forms.Button
        btnSave = New System.Windows.Forms.Button
        txtZoneID = New System.Windows.Forms.TextBox
        lbZoneID = New System.Windows.Forms.Label
        lblZoneDes = New System.Windows.Forms.Label
        txtZoneDes = New System.Windows.Forms.TextBox
        grpSearch = New System.Windows.Forms.GroupBox
        TabPage2 = New System.Windows.Forms.TabPage
        CheckBox1 = New System.Windows.Forms.CheckBox
        GroupBox11 = New System.Windows.Forms.GroupBox
        DataGridView1 = New System.Windows.Forms.DataGridView
        GroupBox12 = New System.Windows.Forms.GroupBox
        DataGridView2 = New System.Windows.Forms.DataGridView
        DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Button1 = New System.Windows.Forms.Button
        Button2 = New System.Windows.Forms.Button
        Button3 = New System.Windows.Forms.Button
        Button4 = New System.Windows.Forms.Button
        TabPage3 = New System.Windows.Forms.TabPage
        CheckBox2 = New System.Windows.Forms.CheckBox
        GroupBox13 = New System.Windows.Forms.GroupBox
        DataGridView3 = New System.Windows.Forms.DataGridView
        Button5 = New System.Windows.Forms.Button
        Button6 = New System.Windows.Forms.Button
        Button7 = New System.Windows.Forms.Button
        Button8 = New System.Windows.Forms.Button
        GroupBox14 = New System.Windows.Forms.GroupBox
        DataGridView4 = New System.Windows.Forms.DataGridView
        DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn
        TabPage4 = New System.Windows.Forms.TabPage
        CheckBox3 = New System.Windows.Forms.CheckBox
        GroupBox15 = New System.Windows.Forms.GroupBox
        DataGridView5 = New System.Windows.Forms.DataGridView
        GroupBox16 = New System.Windows.Forms.GroupBox
        DataGridView6 = New System.Windows.Forms.DataGridView
        DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Button9 = New System.Windows.Forms.Button
        Button10 = New System.Windows.Forms.Button
        Button11 = New System.Windows.Forms.Button
        Button12 = New System.Windows.Forms.Button
        TabPage5 = New System.Windows.Forms.TabPage
        CheckBox4 = New System.Windows.Forms.CheckBox
        GroupBox17 = New System.Windows.Forms.GroupBox
        DataGridView7 = New System.Windows.Forms.DataGridView
        GroupBox18 = New System.Windows.Forms.GroupBox
        DataGridView8 = New System.Windows.Forms.DataGridView
        DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Button13 = New System.Windows.Forms.Button
        Button14 = New System.Windows.Forms.Button
        Button15 = New System.Windows.Forms.Button
        Button16 = New System.Windows.Forms.Button
        TabPage6 = New System.Windows.Forms.TabPage
        CheckBox5 = New System.Windows.Forms.CheckBox
        GroupBox19 = New System.Windows.Forms.GroupBox
        DataGridView9 = New System.Windows.Forms.DataGridView
        GroupBox20 = New System.Windows.Forms.GroupBox
        DataGridView10 = New System.Windows.Forms.DataGridView
        DataGridViewTextBoxColumn70 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn71 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn72 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Button17 = New System.Windows.Forms.Button
        Button18 = New System.Windows.Forms.Button
        Button19 = New System.Windows.Forms.Button
        Button20 = New System.Windows.Forms.Button
        TabPage7 = New System.Windows.Forms.TabPage
        TabPage8 = New System.Windows.Forms.TabPage
        CheckBox6 = New System.Windows.Forms.CheckBox
        GroupBox21 = New System.Windows.Forms.GroupBox
        DataGridView11 = New System.Windows.Forms.DataGridView
        GroupBox22 = New System.Windows.Forms.GroupBox
        DataGridView12 = New System.Windows.Forms.DataGridView
        DataGridViewTextBoxColumn76 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn77 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn78 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Button21 = New System.Windows.Forms.Button
        Button22 = New System.Windows.Forms.Button
        Button23 = New System.Windows.Forms.Button
        Button24 = New System.Windows.Forms.Button
        TabPage9 = New System.Windows.Forms.TabPage
        CheckBox7 = New System.Windows.Forms.CheckBox
        GroupBox23 = New System.Windows.Forms.GroupBox
        DataGridView13 = New System.Windows.Forms.DataGridView
        Button25 = New System.Windows.Forms.Button
        Button26 = New System.Windows.Forms.Button
        Button27 = New System.Windows.Forms.Button
        Button28 = New System.Windows.Forms.Button
        GroupBox24 = New System.Windows.Forms.GroupBox
        DataGridView14 = New System.Windows.Forms.DataGridView
        DataGridViewTextBoxColumn82 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn83 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn84 = New System.Windows.Forms.DataGridViewTextBoxColumn
        TabPage10 = New System.Windows.Forms.TabPage
        CheckBox8 = New System.Windows.Forms.CheckBox
        GroupBox25 = New System.Windows.Forms.GroupBox
        DataGridView15 = New System.Windows.Forms.DataGridView
        GroupBox26 = New System.Windows.Forms.GroupBox
        DataGridView16 = New System.Windows.Forms.DataGridView
        DataGridViewTextBoxColumn88 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn89 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn90 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Button29 = New System.Windows.Forms.Button
        Button30 = New System.Windows.Forms.Button
        Button31 = New System.Windows.Forms.Button
        Button32 = New System.Windows.Forms.Button
        TabPage11 = New System.Windows.Forms.TabPage
        CheckBox9 = New System.Windows.Forms.CheckBox
        GroupBox27 = New System.Windows.Forms.GroupBox
        DataGridView17 = New System.Windows.Forms.DataGridView
        GroupBox28 = New System.Windows.Forms.GroupBox
        DataGridView18 = New System.Windows.Forms.DataGridView
        DataGridViewTextBoxColumn94 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn95 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn96 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Button33 = New System.Windows.Forms.Button
        Button34 = New System.Windows.Forms.Button
        Button35 = New System.Windows.Forms.Button
        Button36 = New System.Windows.Forms.Button
        TabPage12 = New System.Windows.Forms.TabPage
        CheckBox10 = New System.Windows.Forms.CheckBox
        GroupBox29 = New System.Windows.Forms.GroupBox
        DataGridView19 = New System.Windows.Forms.DataGridView
        GroupBox30 = New System.Windows.Forms.GroupBox
        DataGridView20 = New System.Windows.Forms.DataGridView
        DataGridViewTextBoxColumn100 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn101 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn102 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Button37 = New System.Windows.Forms.Button
        Button38 = New System.Windows.Forms.Button
        Button39 = New System.Windows.Forms.Button
        Button40 = New System.Windows.Forms.Button
        TabPage13 = New System.Windows.Forms.TabPage
        GroupBox32 = New System.Windows.Forms.GroupBox
        DataGridView22 = New System.Windows.Forms.DataGridView
        DataGridViewTextBoxColumn106 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn107 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn108 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Button41 = New System.Windows.Forms.Button
        Button42 = New System.Windows.Forms.Button
        CheckBox11 = New System.Windows.Forms.CheckBox
        GroupBox33 = New System.Windows.Forms.GroupBox
        DataGridView23 = New System.Windows.Forms.DataGridView
        DataGridViewTextBoxColumn109 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn110 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn111 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Button43 = New System.Windows.Forms.Button
        Button44 = New System.Windows.Forms.Button
        DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn73 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn74 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn75 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn79 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn80 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn81 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn85 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn86 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn87 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn91 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn92 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn93 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn97 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn98 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn99 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn103 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn104 = New System.Windows.Forms.DataGridViewTextBoxColumn
        DataGridViewTextBoxColumn105 = New System.Windows.Forms.DataGridViewTextBoxColumn
        tab.SuspendLayout()
        tabSku.SuspendLayout()
        GroupBox34.SuspendLayout()
        CType(grdSku_R, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox31.SuspendLayout()
        CType(grdSku_L, System.ComponentModel.ISupportInitialize).BeginInit()
        tabCustomer.SuspendLayout()
        GroupBox2.SuspendLayout()
        CType(grdCustomer_R, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox1.SuspendLayout()
        CType(grdCustomer_L, System.ComponentModel.ISupportInitialize).BeginInit()
        tabDocType.SuspendLayout()
        GroupBox3.SuspendLayout()
        CType(grdDocType_R, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox4.SuspendLayout()
        CType(grdDocType_L, System.ComponentModel.ISupportInitialize).BeginInit()
        tabProductype.SuspendLayout()
        GroupBox5.SuspendLayout()
        CType(grdProductType_R, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox6.SuspendLayout()
        CType(grdProductType_L, System.ComponentModel.ISupportInitialize).BeginInit()
        tabItemStatus.SuspendLayout()
        GroupBox7.SuspendLayout()
        CType(grdStatusProduct_R, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox8.SuspendLayout()
        CType(grdStatusProduct_L, System.ComponentModel.ISupportInitialize).BeginInit()
        tabPagekage.SuspendLayout()
        GroupBox9.SuspendLayout()
        CType(grdPackage_R, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox10.SuspendLayout()
        CType(grdPackage_L, System.ComponentModel.ISupportInitialize).BeginInit()
        grpSearch.SuspendLayout()
        TabPage2.SuspendLayout()
        GroupBox11.SuspendLayout()
        CType(DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox12.SuspendLayout()
        CType(DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        TabPage3.SuspendLayout()
        GroupBox13.SuspendLayout()
        CType(DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox14.SuspendLayout()
        CType(DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        TabPage4.SuspendLayout()
        GroupBox15.SuspendLayout()
        CType(DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox16.SuspendLayout()
        CType(DataGridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        TabPage5.SuspendLayout()
        GroupBox17.SuspendLayout()
        CType(DataGridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox18.SuspendLayout()
        CType(DataGridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        TabPage6.SuspendLayout()
        GroupBox19.SuspendLayout()
        CType(DataGridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox20.SuspendLayout()
        CType(DataGridView10, System.ComponentModel.ISupportInitialize).BeginInit()
        TabPage8.SuspendLayout()
        GroupBox21.SuspendLayout()
        CType(DataGridView11, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox22.SuspendLayout()
        CType(DataGridView12, System.ComponentModel.ISupportInitialize).BeginInit()
        TabPage9.SuspendLayout()
        GroupBox23.SuspendLayout()
        CType(DataGridView13, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox24.SuspendLayout()
        CType(DataGridView14, System.ComponentModel.ISupportInitialize).BeginInit()
        TabPage10.SuspendLayout()
        GroupBox25.SuspendLayout()
        CType(DataGridView15, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox26.SuspendLayout()
        CType(DataGridView16, System.ComponentModel.ISupportInitialize).BeginInit()
        TabPage11.SuspendLayout()
        GroupBox27.SuspendLayout()
        CType(DataGridView17, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox28.SuspendLayout()
        CType(DataGridView18, System.ComponentModel.ISupportInitialize).BeginInit()
        TabPage12.SuspendLayout()
        GroupBox29.SuspendLayout()
        CType(DataGridView19, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox30.SuspendLayout()
        CType(DataGridView20, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox32.SuspendLayout()
        CType(DataGridView22, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox33.SuspendLayout()
        CType(DataGridView23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tab
        '
        tab.Controls.Add(tabSku)
        tab.Controls.Add(tabCustomer)
        tab.Controls.Add(tabDocType)
        tab.Controls.Add(tabProductype)
        tab.Controls.Add(tabItemStatus)
        tab.Controls.Add(tabPagekage)
        tab.HotTrack = True
        tab.Location = New System.Drawing.Point(12, 66)
        tab.Name = "tab"
        tab.SelectedIndex = 0
        tab.Size = New System.Drawing.Size(708, 403)
        tab.TabIndex = 2
        '
        'tabSku
        '
        tabSku.Controls.Add(lbCountRows)
        tabSku.Controls.Add(Label1)
        tabSku.Controls.Add(txtSeachSkuId)
        tabSku.Controls.Add(btnSearch)
        tabSku.Controls.Add(lblCustomer)
        tabSku.Controls.Add(btnCustomer)
        tabSku.Controls.Add(txtCustomer_Id)
        tabSku.Controls.Add(chkAll_Sku)
        tabSku.Controls.Add(GroupBox34)
        tabSku.Controls.Add(btnSkuShift_L)
        tabSku.Controls.Add(btnSkuShiftAll_R)
        tabSku.Controls.Add(btnSkuShift_R)
        tabSku.Controls.Add(btnSkuShiftAll_L)
        tabSku.Controls.Add(GroupBox31)
        tabSku.Location = New System.Drawing.Point(4, 22)
        tabSku.Name = "tabSku"
        tabSku.Padding = New System.Windows.Forms.Padding(3)
        tabSku.Size = New System.Drawing.Size(700, 377)
        tabSku.TabIndex = 6
        tabSku.Text = "สินค้า"
        tabSku.UseVisualStyleBackColor = True
        '
        'lbCountRows
        '
        lbCountRows.AutoSize = True
        lbCountRows.ForeColor = System.Drawing.Color.Blue
        lbCountRows.Location = New System.Drawing.Point(546, 343)
        lbCountRows.Name = "lbCountRows"
        lbCountRows.Size = New System.Drawing.Size(71, 13)
        lbCountRows.TabIndex = 282
        lbCountRows.Text = "ไม่พบรายการ"
        '
        'Label1
        '
        Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Label1.Location = New System.Drawing.Point(12, 34)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(87, 13)
        Label1.TabIndex = 281
        Label1.Text = "Sku Id."
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSeachSkuId
        '
        txtSeachSkuId.BackColor = System.Drawing.Color.White
        txtSeachSkuId.Location = New System.Drawing.Point(103, 32)
        txtSeachSkuId.Name = "txtSeachSkuId"
        txtSeachSkuId.Size = New System.Drawing.Size(106, 20)
        txtSeachSkuId.TabIndex = 280
        txtSeachSkuId.TabStop = False
        '
        'btnSearch
        '
        btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnSearch.Location = New System.Drawing.Point(213, 32)
        btnSearch.Name = "btnSearch"
        btnSearch.Size = New System.Drawing.Size(100, 38)
        btnSearch.TabIndex = 279
        btnSearch.Text = "    Search"
        btnSearch.UseVisualStyleBackColor = True
        '
        'lblCustomer
        '
        lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        lblCustomer.Location = New System.Drawing.Point(12, 8)
        lblCustomer.Name = "lblCustomer"
        lblCustomer.Size = New System.Drawing.Size(87, 13)
        lblCustomer.TabIndex = 278
        lblCustomer.Text = "Customer"
        lblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCustomer
        '
        btnCustomer.Location = New System.Drawing.Point(211, 5)
        btnCustomer.Name = "btnCustomer"
        btnCustomer.Size = New System.Drawing.Size(24, 23)
        btnCustomer.TabIndex = 277
        btnCustomer.TabStop = False
        btnCustomer.Text = "..."
        btnCustomer.UseVisualStyleBackColor = True
        '
        'txtCustomer_Id
        '
        txtCustomer_Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        txtCustomer_Id.Location = New System.Drawing.Point(103, 6)
        txtCustomer_Id.Name = "txtCustomer_Id"
        txtCustomer_Id.ReadOnly = True
        txtCustomer_Id.Size = New System.Drawing.Size(106, 20)
        txtCustomer_Id.TabIndex = 276
        txtCustomer_Id.TabStop = False
        '
        'chkAll_Sku
        '
        chkAll_Sku.AutoSize = True
        chkAll_Sku.Location = New System.Drawing.Point(393, 342)
        chkAll_Sku.Name = "chkAll_Sku"
        chkAll_Sku.Size = New System.Drawing.Size(85, 17)
        chkAll_Sku.TabIndex = 27
        chkAll_Sku.Text = "สินค้าใดก็ได้"
        chkAll_Sku.UseVisualStyleBackColor = True
        chkAll_Sku.Visible = False
        '
        'GroupBox34
        '
        GroupBox34.Controls.Add(grdSku_R)
        GroupBox34.Location = New System.Drawing.Point(385, 6)
        GroupBox34.Name = "GroupBox34"
        GroupBox34.Size = New System.Drawing.Size(299, 330)
        GroupBox34.TabIndex = 26
        GroupBox34.TabStop = False
        GroupBox34.Text = "ข้อมูลเลือก"
        '
        'grdSku_R
        '
        grdSku_R.AllowUserToAddRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        grdSku_R.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        grdSku_R.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        grdSku_R.BackgroundColor = System.Drawing.Color.White
        grdSku_R.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        grdSku_R.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn112, DataGridViewTextBoxColumn113, DataGridViewTextBoxColumn114})
        grdSku_R.Dock = System.Windows.Forms.DockStyle.Fill
        grdSku_R.Location = New System.Drawing.Point(3, 16)
        grdSku_R.Name = "grdSku_R"
        grdSku_R.RowHeadersVisible = False
        grdSku_R.Size = New System.Drawing.Size(293, 311)
        grdSku_R.TabIndex = 20
        '
        'DataGridViewTextBoxColumn112
        '
        DataGridViewTextBoxColumn112.DataPropertyName = "Sku_Index"
        DataGridViewTextBoxColumn112.HeaderText = "Sku_Index"
        DataGridViewTextBoxColumn112.Name = "DataGridViewTextBoxColumn112"
        DataGridViewTextBoxColumn112.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn112.Visible = False
        '
        'DataGridViewTextBoxColumn113
        '
        DataGridViewTextBoxColumn113.DataPropertyName = "Sku_Id"
        DataGridViewTextBoxColumn113.FillWeight = 50.76143!
        DataGridViewTextBoxColumn113.HeaderText = "รหัส"
        DataGridViewTextBoxColumn113.Name = "DataGridViewTextBoxColumn113"
        DataGridViewTextBoxColumn113.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn114
        '
        DataGridViewTextBoxColumn114.DataPropertyName = "Str1"
        DataGridViewTextBoxColumn114.FillWeight = 149.2386!
        DataGridViewTextBoxColumn114.HeaderText = "สินค้า"
        DataGridViewTextBoxColumn114.Name = "DataGridViewTextBoxColumn114"
        DataGridViewTextBoxColumn114.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnSkuShift_L
        '
        btnSkuShift_L.Location = New System.Drawing.Point(328, 179)
        btnSkuShift_L.Name = "btnSkuShift_L"
        btnSkuShift_L.Size = New System.Drawing.Size(41, 23)
        btnSkuShift_L.TabIndex = 25
        btnSkuShift_L.Text = "<"
        btnSkuShift_L.UseVisualStyleBackColor = True
        '
        'btnSkuShiftAll_R
        '
        btnSkuShiftAll_R.Location = New System.Drawing.Point(329, 67)
        btnSkuShiftAll_R.Name = "btnSkuShiftAll_R"
        btnSkuShiftAll_R.Size = New System.Drawing.Size(41, 23)
        btnSkuShiftAll_R.TabIndex = 24
        btnSkuShiftAll_R.Text = ">>"
        btnSkuShiftAll_R.UseVisualStyleBackColor = True
        '
        'btnSkuShift_R
        '
        btnSkuShift_R.Location = New System.Drawing.Point(328, 96)
        btnSkuShift_R.Name = "btnSkuShift_R"
        btnSkuShift_R.Size = New System.Drawing.Size(41, 23)
        btnSkuShift_R.TabIndex = 23
        btnSkuShift_R.Text = ">"
        btnSkuShift_R.UseVisualStyleBackColor = True
        '
        'btnSkuShiftAll_L
        '
        btnSkuShiftAll_L.Location = New System.Drawing.Point(328, 150)
        btnSkuShiftAll_L.Name = "btnSkuShiftAll_L"
        btnSkuShiftAll_L.Size = New System.Drawing.Size(41, 23)
        btnSkuShiftAll_L.TabIndex = 22
        btnSkuShiftAll_L.Text = "<<"
        btnSkuShiftAll_L.UseVisualStyleBackColor = True
        '
        'GroupBox31
        '
        GroupBox31.Controls.Add(grdSku_L)
        GroupBox31.Location = New System.Drawing.Point(16, 76)
        GroupBox31.Name = "GroupBox31"
        GroupBox31.Size = New System.Drawing.Size(298, 250)
        GroupBox31.TabIndex = 21
        GroupBox31.TabStop = False
        GroupBox31.Text = "ข้อมูลทั้งหมด"
        '
        'grdSku_L
        '
        grdSku_L.AllowUserToAddRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        grdSku_L.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        grdSku_L.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        grdSku_L.BackgroundColor = System.Drawing.Color.White
        grdSku_L.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        grdSku_L.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Co_Sku_Index, Co_Sku_Id, Co_Str1})
        grdSku_L.Dock = System.Windows.Forms.DockStyle.Fill
        grdSku_L.Location = New System.Drawing.Point(3, 16)
        grdSku_L.Name = "grdSku_L"
        grdSku_L.RowHeadersVisible = False
        grdSku_L.Size = New System.Drawing.Size(292, 231)
        grdSku_L.TabIndex = 19
        '
        'Co_Sku_Index
        '
        Co_Sku_Index.DataPropertyName = "Sku_Index"
        Co_Sku_Index.HeaderText = "Sku_Index"
        Co_Sku_Index.Name = "Co_Sku_Index"
        Co_Sku_Index.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Co_Sku_Index.Visible = False
        '
        'Co_Sku_Id
        '
        Co_Sku_Id.DataPropertyName = "Sku_Id"
        Co_Sku_Id.FillWeight = 50.76143!
        Co_Sku_Id.HeaderText = "รหัส"
        Co_Sku_Id.Name = "Co_Sku_Id"
        Co_Sku_Id.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Co_Str1
        '
        Co_Str1.DataPropertyName = "Str1"
        Co_Str1.FillWeight = 149.2386!
        Co_Str1.HeaderText = "สินค้า"
        Co_Str1.Name = "Co_Str1"
        Co_Str1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'tabCustomer
        '
        tabCustomer.Controls.Add(chkAll_Customer)
        tabCustomer.Controls.Add(GroupBox2)
        tabCustomer.Controls.Add(GroupBox1)
        tabCustomer.Controls.Add(btnCustomerShift_L)
        tabCustomer.Controls.Add(btnCustomerShiftAll_R)
        tabCustomer.Controls.Add(btnCustomerShift_R)
        tabCustomer.Controls.Add(btnCustomerShiftAll_L)
        tabCustomer.Location = New System.Drawing.Point(4, 22)
        tabCustomer.Name = "tabCustomer"
        tabCustomer.Padding = New System.Windows.Forms.Padding(3)
        tabCustomer.Size = New System.Drawing.Size(700, 377)
        tabCustomer.TabIndex = 1
        tabCustomer.Text = "ลูกค้า"
        tabCustomer.UseVisualStyleBackColor = True
        '
        'chkAll_Customer
        '
        chkAll_Customer.AutoSize = True
        chkAll_Customer.Location = New System.Drawing.Point(393, 342)
        chkAll_Customer.Name = "chkAll_Customer"
        chkAll_Customer.Size = New System.Drawing.Size(107, 17)
        chkAll_Customer.TabIndex = 22
        chkAll_Customer.Text = "ลูกค้าคนไหนก็ได้"
        chkAll_Customer.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        GroupBox2.Controls.Add(grdCustomer_R)
        GroupBox2.Location = New System.Drawing.Point(385, 6)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New System.Drawing.Size(299, 330)
        GroupBox2.TabIndex = 21
        GroupBox2.TabStop = False
        GroupBox2.Text = "ข้อมูลเลือก"
        '
        'grdCustomer_R
        '
        grdCustomer_R.AllowUserToAddRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        grdCustomer_R.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        grdCustomer_R.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        grdCustomer_R.BackgroundColor = System.Drawing.Color.White
        grdCustomer_R.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        grdCustomer_R.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {col_Customer_Index_R, col_CustomerId_R, col_CustomerName_R})
        grdCustomer_R.Dock = System.Windows.Forms.DockStyle.Fill
        grdCustomer_R.Location = New System.Drawing.Point(3, 16)
        grdCustomer_R.Name = "grdCustomer_R"
        grdCustomer_R.RowHeadersVisible = False
        grdCustomer_R.Size = New System.Drawing.Size(293, 311)
        grdCustomer_R.TabIndex = 20
        '
        'col_Customer_Index_R
        '
        col_Customer_Index_R.DataPropertyName = "Customer_Index"
        col_Customer_Index_R.HeaderText = "CustomerIndex"
        col_Customer_Index_R.Name = "col_Customer_Index_R"
        col_Customer_Index_R.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        col_Customer_Index_R.Visible = False
        '
        'col_CustomerId_R
        '
        col_CustomerId_R.DataPropertyName = "Customer_Id"
        col_CustomerId_R.FillWeight = 50.76143!
        col_CustomerId_R.HeaderText = "รหัส"
        col_CustomerId_R.Name = "col_CustomerId_R"
        col_CustomerId_R.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_CustomerName_R
        '
        col_CustomerName_R.DataPropertyName = "Customer_Name"
        col_CustomerName_R.FillWeight = 149.2386!
        col_CustomerName_R.HeaderText = "ลูกค้า"
        col_CustomerName_R.Name = "col_CustomerName_R"
        col_CustomerName_R.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GroupBox1
        '
        GroupBox1.Controls.Add(grdCustomer_L)
        GroupBox1.Location = New System.Drawing.Point(16, 8)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New System.Drawing.Size(298, 330)
        GroupBox1.TabIndex = 20
        GroupBox1.TabStop = False
        GroupBox1.Text = "ข้อมูลทั้งหมด"
        '
        'grdCustomer_L
        '
        grdCustomer_L.AllowUserToAddRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        grdCustomer_L.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        grdCustomer_L.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        grdCustomer_L.BackgroundColor = System.Drawing.Color.White
        grdCustomer_L.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        grdCustomer_L.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {col_CustomerIndex_L, col_CustomerId_L, colCustomer_Name_L})
        grdCustomer_L.Dock = System.Windows.Forms.DockStyle.Fill
        grdCustomer_L.Location = New System.Drawing.Point(3, 16)
        grdCustomer_L.Name = "grdCustomer_L"
        grdCustomer_L.RowHeadersVisible = False
        grdCustomer_L.Size = New System.Drawing.Size(292, 311)
        grdCustomer_L.TabIndex = 19
        '
        'col_CustomerIndex_L
        '
        col_CustomerIndex_L.DataPropertyName = "Customer_Index"
        col_CustomerIndex_L.HeaderText = "CustomerIndex"
        col_CustomerIndex_L.Name = "col_CustomerIndex_L"
        col_CustomerIndex_L.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        col_CustomerIndex_L.Visible = False
        '
        'col_CustomerId_L
        '
        col_CustomerId_L.DataPropertyName = "Customer_Id"
        col_CustomerId_L.FillWeight = 50.76143!
        col_CustomerId_L.HeaderText = "รหัส"
        col_CustomerId_L.Name = "col_CustomerId_L"
        col_CustomerId_L.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colCustomer_Name_L
        '
        colCustomer_Name_L.DataPropertyName = "Customer_Name"
        colCustomer_Name_L.FillWeight = 149.2386!
        colCustomer_Name_L.HeaderText = "ลูกค้า"
        colCustomer_Name_L.Name = "colCustomer_Name_L"
        colCustomer_Name_L.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnCustomerShift_L
        '
        btnCustomerShift_L.Location = New System.Drawing.Point(328, 179)
        btnCustomerShift_L.Name = "btnCustomerShift_L"
        btnCustomerShift_L.Size = New System.Drawing.Size(41, 23)
        btnCustomerShift_L.TabIndex = 18
        btnCustomerShift_L.Text = "<"
        btnCustomerShift_L.UseVisualStyleBackColor = True
        '
        'btnCustomerShiftAll_R
        '
        btnCustomerShiftAll_R.Location = New System.Drawing.Point(329, 67)
        btnCustomerShiftAll_R.Name = "btnCustomerShiftAll_R"
        btnCustomerShiftAll_R.Size = New System.Drawing.Size(41, 23)
        btnCustomerShiftAll_R.TabIndex = 17
        btnCustomerShiftAll_R.Text = ">>"
        btnCustomerShiftAll_R.UseVisualStyleBackColor = True
        '
        'btnCustomerShift_R
        '
        btnCustomerShift_R.Location = New System.Drawing.Point(328, 96)
        btnCustomerShift_R.Name = "btnCustomerShift_R"
        btnCustomerShift_R.Size = New System.Drawing.Size(41, 23)
        btnCustomerShift_R.TabIndex = 16
        btnCustomerShift_R.Text = ">"
        btnCustomerShift_R.UseVisualStyleBackColor = True
        '
        'btnCustomerShiftAll_L
        '
        btnCustomerShiftAll_L.Location = New System.Drawing.Point(328, 150)
        btnCustomerShiftAll_L.Name = "btnCustomerShiftAll_L"
        btnCustomerShiftAll_L.Size = New System.Drawing.Size(41, 23)
        btnCustomerShiftAll_L.TabIndex = 15
        btnCustomerShiftAll_L.Text = "<<"
        btnCustomerShiftAll_L.UseVisualStyleBackColor = True
        '
        'tabDocType
        '
        tabDocType.Controls.Add(chkAll_DocumentType)
        tabDocType.Controls.Add(GroupBox3)
        tabDocType.Controls.Add(btnDocTypeShift_L)
        tabDocType.Controls.Add(btnDocTypeShiftAll_R)
        tabDocType.Controls.Add(btnDocTypeShift_R)
        tabDocType.Controls.Add(btnDocTypeShiftAll_L)
        tabDocType.Controls.Add(GroupBox4)
        tabDocType.Location = New System.Drawing.Point(4, 22)
        tabDocType.Name = "tabDocType"
        tabDocType.Size = New System.Drawing.Size(700, 377)
        tabDocType.TabIndex = 4
        tabDocType.Text = "ประเภทเอกสาร"
        tabDocType.UseVisualStyleBackColor = True
        '
        'chkAll_DocumentType
        '
        chkAll_DocumentType.AutoSize = True
        chkAll_DocumentType.Location = New System.Drawing.Point(393, 343)
        chkAll_DocumentType.Name = "chkAll_DocumentType"
        chkAll_DocumentType.Size = New System.Drawing.Size(141, 17)
        chkAll_DocumentType.TabIndex = 28
        chkAll_DocumentType.Text = "ประเภทเอกสารอะไรก็ได้"
        chkAll_DocumentType.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        GroupBox3.Controls.Add(grdDocType_R)
        GroupBox3.Location = New System.Drawing.Point(385, 6)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Size = New System.Drawing.Size(299, 330)
        GroupBox3.TabIndex = 27
        GroupBox3.TabStop = False
        GroupBox3.Text = "ข้อมูลเลือก"
        '
        'grdDocType_R
        '
        grdDocType_R.AllowUserToAddRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        grdDocType_R.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        grdDocType_R.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        grdDocType_R.BackgroundColor = System.Drawing.Color.White
        grdDocType_R.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        grdDocType_R.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Column1, Column2, Column3})
        grdDocType_R.Dock = System.Windows.Forms.DockStyle.Fill
        grdDocType_R.Location = New System.Drawing.Point(3, 16)
        grdDocType_R.Name = "grdDocType_R"
        grdDocType_R.RowHeadersVisible = False
        grdDocType_R.Size = New System.Drawing.Size(293, 311)
        grdDocType_R.TabIndex = 20
        '
        'Column1
        '
        Column1.DataPropertyName = "DocumentType_Index"
        Column1.HeaderText = "Column1"
        Column1.Name = "Column1"
        Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column1.Visible = False
        '
        'Column2
        '
        Column2.DataPropertyName = "DocumentType_Id"
        Column2.HeaderText = "รหัส"
        Column2.Name = "Column2"
        Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        Column3.DataPropertyName = "Description"
        Column3.HeaderText = "ประเภทเอกสาร"
        Column3.Name = "Column3"
        Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnDocTypeShift_L
        '
        btnDocTypeShift_L.Location = New System.Drawing.Point(328, 179)
        btnDocTypeShift_L.Name = "btnDocTypeShift_L"
        btnDocTypeShift_L.Size = New System.Drawing.Size(41, 23)
        btnDocTypeShift_L.TabIndex = 25
        btnDocTypeShift_L.Text = "<"
        btnDocTypeShift_L.UseVisualStyleBackColor = True
        '
        'btnDocTypeShiftAll_R
        '
        btnDocTypeShiftAll_R.Location = New System.Drawing.Point(329, 67)
        btnDocTypeShiftAll_R.Name = "btnDocTypeShiftAll_R"
        btnDocTypeShiftAll_R.Size = New System.Drawing.Size(41, 23)
        btnDocTypeShiftAll_R.TabIndex = 24
        btnDocTypeShiftAll_R.Text = ">>"
        btnDocTypeShiftAll_R.UseVisualStyleBackColor = True
        '
        'btnDocTypeShift_R
        '
        btnDocTypeShift_R.Location = New System.Drawing.Point(328, 96)
        btnDocTypeShift_R.Name = "btnDocTypeShift_R"
        btnDocTypeShift_R.Size = New System.Drawing.Size(41, 23)
        btnDocTypeShift_R.TabIndex = 23
        btnDocTypeShift_R.Text = ">"
        btnDocTypeShift_R.UseVisualStyleBackColor = True
        '
        'btnDocTypeShiftAll_L
        '
        btnDocTypeShiftAll_L.Location = New System.Drawing.Point(328, 150)
        btnDocTypeShiftAll_L.Name = "btnDocTypeShiftAll_L"
        btnDocTypeShiftAll_L.Size = New System.Drawing.Size(41, 23)
        btnDocTypeShiftAll_L.TabIndex = 22
        btnDocTypeShiftAll_L.Text = "<<"
        btnDocTypeShiftAll_L.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        GroupBox4.Controls.Add(grdDocType_L)
        GroupBox4.Location = New System.Drawing.Point(16, 8)
        GroupBox4.Name = "GroupBox4"
        GroupBox4.Size = New System.Drawing.Size(298, 330)
        GroupBox4.TabIndex = 26
        GroupBox4.TabStop = False
        GroupBox4.Text = "ข้อมูลทั้งหมด"
        '
        'grdDocType_L
        '
        grdDocType_L.AllowUserToAddRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        grdDocType_L.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        grdDocType_L.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        grdDocType_L.BackgroundColor = System.Drawing.Color.White
        grdDocType_L.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        grdDocType_L.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {col_DocumentTypeIndex, col_DocumentTypeId, col_Description})
        grdDocType_L.Dock = System.Windows.Forms.DockStyle.Fill
        grdDocType_L.Location = New System.Drawing.Point(3, 16)
        grdDocType_L.Name = "grdDocType_L"
        grdDocType_L.RowHeadersVisible = False
        grdDocType_L.Size = New System.Drawing.Size(292, 311)
        grdDocType_L.TabIndex = 19
        '
        'col_DocumentTypeIndex
        '
        col_DocumentTypeIndex.DataPropertyName = "DocumentType_Index"
        col_DocumentTypeIndex.HeaderText = "DocumentTypeIndex"
        col_DocumentTypeIndex.Name = "col_DocumentTypeIndex"
        col_DocumentTypeIndex.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        col_DocumentTypeIndex.Visible = False
        '
        'col_DocumentTypeId
        '
        col_DocumentTypeId.DataPropertyName = "DocumentType_Id"
        col_DocumentTypeId.FillWeight = 50.76143!
        col_DocumentTypeId.HeaderText = "รหัส"
        col_DocumentTypeId.Name = "col_DocumentTypeId"
        col_DocumentTypeId.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Description
        '
        col_Description.DataPropertyName = "Description"
        col_Description.FillWeight = 149.2386!
        col_Description.HeaderText = "ประเภทเอกสาร"
        col_Description.Name = "col_Description"
        col_Description.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'tabProductype
        '
        tabProductype.Controls.Add(chkAll_ProductType)
        tabProductype.Controls.Add(GroupBox5)
        tabProductype.Controls.Add(GroupBox6)
        tabProductype.Controls.Add(btnProductTypeShift_L)
        tabProductype.Controls.Add(btnProductTypeShiftAll_R)
        tabProductype.Controls.Add(btnProductTypeShift_R)
        tabProductype.Controls.Add(btnProductTypeShiftAll_L)
        tabProductype.Location = New System.Drawing.Point(4, 22)
        tabProductype.Name = "tabProductype"
        tabProductype.Padding = New System.Windows.Forms.Padding(3)
        tabProductype.Size = New System.Drawing.Size(700, 377)
        tabProductype.TabIndex = 2
        tabProductype.Text = "ประเภทสินค้า"
        tabProductype.UseVisualStyleBackColor = True
        '
        'chkAll_ProductType
        '
        chkAll_ProductType.AutoSize = True
        chkAll_ProductType.Location = New System.Drawing.Point(393, 343)
        chkAll_ProductType.Name = "chkAll_ProductType"
        chkAll_ProductType.Size = New System.Drawing.Size(132, 17)
        chkAll_ProductType.TabIndex = 28
        chkAll_ProductType.Text = "ประเภทสินค้าอะไรก็ได้"
        chkAll_ProductType.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        GroupBox5.Controls.Add(grdProductType_R)
        GroupBox5.Location = New System.Drawing.Point(385, 6)
        GroupBox5.Name = "GroupBox5"
        GroupBox5.Size = New System.Drawing.Size(299, 330)
        GroupBox5.TabIndex = 27
        GroupBox5.TabStop = False
        GroupBox5.Text = "ข้อมูลเลือก"
        '
        'grdProductType_R
        '
        grdProductType_R.AllowUserToAddRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        grdProductType_R.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        grdProductType_R.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        grdProductType_R.BackgroundColor = System.Drawing.Color.White
        grdProductType_R.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        grdProductType_R.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn37, DataGridViewTextBoxColumn38, DataGridViewTextBoxColumn39})
        grdProductType_R.Dock = System.Windows.Forms.DockStyle.Fill
        grdProductType_R.Location = New System.Drawing.Point(3, 16)
        grdProductType_R.Name = "grdProductType_R"
        grdProductType_R.RowHeadersVisible = False
        grdProductType_R.Size = New System.Drawing.Size(293, 311)
        grdProductType_R.TabIndex = 20
        '
        'DataGridViewTextBoxColumn37
        '
        DataGridViewTextBoxColumn37.DataPropertyName = "ProductType_Index"
        DataGridViewTextBoxColumn37.HeaderText = "Product_Index"
        DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        DataGridViewTextBoxColumn37.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn37.Visible = False
        '
        'DataGridViewTextBoxColumn38
        '
        DataGridViewTextBoxColumn38.DataPropertyName = "ProductType_Id"
        DataGridViewTextBoxColumn38.FillWeight = 50.76143!
        DataGridViewTextBoxColumn38.HeaderText = "รหัส"
        DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        DataGridViewTextBoxColumn38.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn39
        '
        DataGridViewTextBoxColumn39.DataPropertyName = "Description"
        DataGridViewTextBoxColumn39.FillWeight = 149.2386!
        DataGridViewTextBoxColumn39.HeaderText = "ประเภทสินค้า"
        DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        DataGridViewTextBoxColumn39.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GroupBox6
        '
        GroupBox6.Controls.Add(grdProductType_L)
        GroupBox6.Location = New System.Drawing.Point(16, 8)
        GroupBox6.Name = "GroupBox6"
        GroupBox6.Size = New System.Drawing.Size(298, 330)
        GroupBox6.TabIndex = 26
        GroupBox6.TabStop = False
        GroupBox6.Text = "ข้อมูลทั้งหมด"
        '
        'grdProductType_L
        '
        grdProductType_L.AllowUserToAddRows = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        grdProductType_L.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        grdProductType_L.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        grdProductType_L.BackgroundColor = System.Drawing.Color.White
        grdProductType_L.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        grdProductType_L.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {col_ProductTypeIndex, col_ProductIdType, col_ProductTypeDescription})
        grdProductType_L.Dock = System.Windows.Forms.DockStyle.Fill
        grdProductType_L.Location = New System.Drawing.Point(3, 16)
        grdProductType_L.Name = "grdProductType_L"
        grdProductType_L.RowHeadersVisible = False
        grdProductType_L.Size = New System.Drawing.Size(292, 311)
        grdProductType_L.TabIndex = 19
        '
        'col_ProductTypeIndex
        '
        col_ProductTypeIndex.DataPropertyName = "ProductType_Index"
        col_ProductTypeIndex.HeaderText = "Product_Index"
        col_ProductTypeIndex.Name = "col_ProductTypeIndex"
        col_ProductTypeIndex.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        col_ProductTypeIndex.Visible = False
        '
        'col_ProductIdType
        '
        col_ProductIdType.DataPropertyName = "ProductType_Id"
        col_ProductIdType.FillWeight = 50.76143!
        col_ProductIdType.HeaderText = "รหัส"
        col_ProductIdType.Name = "col_ProductIdType"
        col_ProductIdType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_ProductTypeDescription
        '
        col_ProductTypeDescription.DataPropertyName = "Description"
        col_ProductTypeDescription.FillWeight = 149.2386!
        col_ProductTypeDescription.HeaderText = "ประเภทสินค้า"
        col_ProductTypeDescription.Name = "col_ProductTypeDescription"
        col_ProductTypeDescription.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnProductTypeShift_L
        '
        btnProductTypeShift_L.Location = New System.Drawing.Point(328, 179)
        btnProductTypeShift_L.Name = "btnProductTypeShift_L"
        btnProductTypeShift_L.Size = New System.Drawing.Size(41, 23)
        btnProductTypeShift_L.TabIndex = 25
        btnProductTypeShift_L.Text = "<"
        btnProductTypeShift_L.UseVisualStyleBackColor = True
        '
        'btnProductTypeShiftAll_R
        '
        btnProductTypeShiftAll_R.Location = New System.Drawing.Point(329, 67)
        btnProductTypeShiftAll_R.Name = "btnProductTypeShiftAll_R"
        btnProductTypeShiftAll_R.Size = New System.Drawing.Size(41, 23)
        btnProductTypeShiftAll_R.TabIndex = 24
        btnProductTypeShiftAll_R.Text = ">>"
        btnProductTypeShiftAll_R.UseVisualStyleBackColor = True
        '
        'btnProductTypeShift_R
        '
        btnProductTypeShift_R.Location = New System.Drawing.Point(328, 96)
        btnProductTypeShift_R.Name = "btnProductTypeShift_R"
        btnProductTypeShift_R.Size = New System.Drawing.Size(41, 23)
        btnProductTypeShift_R.TabIndex = 23
        btnProductTypeShift_R.Text = ">"
        btnProductTypeShift_R.UseVisualStyleBackColor = True
        '
        'btnProductTypeShiftAll_L
        '
        btnProductTypeShiftAll_L.Location = New System.Drawing.Point(328, 150)
        btnProductTypeShiftAll_L.Name = "btnProductTypeShiftAll_L"
        btnProductTypeShiftAll_L.Size = New System.Drawing.Size(41, 23)
        btnProductTypeShiftAll_L.TabIndex = 22
        btnProductTypeShiftAll_L.Text = "<<"
        btnProductTypeShiftAll_L.UseVisualStyleBackColor = True
        '
        'tabItemStatus
        '
        tabItemStatus.Controls.Add(chkAll_Status)
        tabItemStatus.Controls.Add(GroupBox7)
        tabItemStatus.Controls.Add(GroupBox8)
        tabItemStatus.Controls.Add(btnStatusProductShift_L)
        tabItemStatus.Controls.Add(btnStatusProductShiftAll_R)
        tabItemStatus.Controls.Add(btnStatusProductShift_R)
        tabItemStatus.Controls.Add(btnStatusProductShiftAll_L)
        tabItemStatus.Location = New System.Drawing.Point(4, 22)
        tabItemStatus.Name = "tabItemStatus"
        tabItemStatus.Size = New System.Drawing.Size(700, 377)
        tabItemStatus.TabIndex = 3
        tabItemStatus.Text = "สถานะสินค้า"
        tabItemStatus.UseVisualStyleBackColor = True
        '
        'chkAll_Status
        '
        chkAll_Status.AutoSize = True
        chkAll_Status.Location = New System.Drawing.Point(393, 342)
        chkAll_Status.Name = "chkAll_Status"
        chkAll_Status.Size = New System.Drawing.Size(126, 17)
        chkAll_Status.TabIndex = 29
        chkAll_Status.Text = "สถานะสินค้าอะไรก็ได้"
        chkAll_Status.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        GroupBox7.Controls.Add(grdStatusProduct_R)
        GroupBox7.Location = New System.Drawing.Point(385, 6)
        GroupBox7.Name = "GroupBox7"
        GroupBox7.Size = New System.Drawing.Size(299, 330)
        GroupBox7.TabIndex = 28
        GroupBox7.TabStop = False
        GroupBox7.Text = "ข้อมูลเลือก"
        '
        'grdStatusProduct_R
        '
        grdStatusProduct_R.AllowUserToAddRows = False
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        grdStatusProduct_R.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        grdStatusProduct_R.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        grdStatusProduct_R.BackgroundColor = System.Drawing.Color.White
        grdStatusProduct_R.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        grdStatusProduct_R.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn40, DataGridViewTextBoxColumn41, DataGridViewTextBoxColumn42})
        grdStatusProduct_R.Dock = System.Windows.Forms.DockStyle.Fill
        grdStatusProduct_R.Location = New System.Drawing.Point(3, 16)
        grdStatusProduct_R.Name = "grdStatusProduct_R"
        grdStatusProduct_R.RowHeadersVisible = False
        grdStatusProduct_R.Size = New System.Drawing.Size(293, 311)
        grdStatusProduct_R.TabIndex = 20
        '
        'DataGridViewTextBoxColumn40
        '
        DataGridViewTextBoxColumn40.DataPropertyName = "ItemStatus_Index"
        DataGridViewTextBoxColumn40.HeaderText = "ItemStatusIndex"
        DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        DataGridViewTextBoxColumn40.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn40.Visible = False
        '
        'DataGridViewTextBoxColumn41
        '
        DataGridViewTextBoxColumn41.DataPropertyName = "ItemStatus_Id"
        DataGridViewTextBoxColumn41.FillWeight = 50.76143!
        DataGridViewTextBoxColumn41.HeaderText = "รหัส"
        DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        DataGridViewTextBoxColumn41.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn42
        '
        DataGridViewTextBoxColumn42.DataPropertyName = "Description"
        DataGridViewTextBoxColumn42.FillWeight = 149.2386!
        DataGridViewTextBoxColumn42.HeaderText = "สถานะสินค้า"
        DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        DataGridViewTextBoxColumn42.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GroupBox8
        '
        GroupBox8.Controls.Add(grdStatusProduct_L)
        GroupBox8.Location = New System.Drawing.Point(16, 8)
        GroupBox8.Name = "GroupBox8"
        GroupBox8.Size = New System.Drawing.Size(298, 330)
        GroupBox8.TabIndex = 26
        GroupBox8.TabStop = False
        GroupBox8.Text = "ข้อมูลทั้งหมด"
        '
        'grdStatusProduct_L
        '
        grdStatusProduct_L.AllowUserToAddRows = False
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        grdStatusProduct_L.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle10
        grdStatusProduct_L.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        grdStatusProduct_L.BackgroundColor = System.Drawing.Color.White
        grdStatusProduct_L.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        grdStatusProduct_L.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {col_ItemStatusIndex, col_ItemStatusId, col_StatusDescription})
        grdStatusProduct_L.Dock = System.Windows.Forms.DockStyle.Fill
        grdStatusProduct_L.Location = New System.Drawing.Point(3, 16)
        grdStatusProduct_L.Name = "grdStatusProduct_L"
        grdStatusProduct_L.RowHeadersVisible = False
        grdStatusProduct_L.Size = New System.Drawing.Size(292, 311)
        grdStatusProduct_L.TabIndex = 19
        '
        'col_ItemStatusIndex
        '
        col_ItemStatusIndex.DataPropertyName = "ItemStatus_Index"
        col_ItemStatusIndex.HeaderText = "ItemStatusIndex"
        col_ItemStatusIndex.Name = "col_ItemStatusIndex"
        col_ItemStatusIndex.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        col_ItemStatusIndex.Visible = False
        '
        'col_ItemStatusId
        '
        col_ItemStatusId.DataPropertyName = "ItemStatus_Id"
        col_ItemStatusId.FillWeight = 50.76143!
        col_ItemStatusId.HeaderText = "รหัส"
        col_ItemStatusId.Name = "col_ItemStatusId"
        col_ItemStatusId.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_StatusDescription
        '
        col_StatusDescription.DataPropertyName = "Description"
        col_StatusDescription.FillWeight = 149.2386!
        col_StatusDescription.HeaderText = "สถานะสินค้า"
        col_StatusDescription.Name = "col_StatusDescription"
        col_StatusDescription.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnStatusProductShift_L
        '
        btnStatusProductShift_L.Location = New System.Drawing.Point(328, 179)
        btnStatusProductShift_L.Name = "btnStatusProductShift_L"
        btnStatusProductShift_L.Size = New System.Drawing.Size(41, 23)
        btnStatusProductShift_L.TabIndex = 25
        btnStatusProductShift_L.Text = "<"
        btnStatusProductShift_L.UseVisualStyleBackColor = True
        '
        'btnStatusProductShiftAll_R
        '
        btnStatusProductShiftAll_R.Location = New System.Drawing.Point(329, 67)
        btnStatusProductShiftAll_R.Name = "btnStatusProductShiftAll_R"
        btnStatusProductShiftAll_R.Size = New System.Drawing.Size(41, 23)
        btnStatusProductShiftAll_R.TabIndex = 24
        btnStatusProductShiftAll_R.Text = ">>"
        btnStatusProductShiftAll_R.UseVisualStyleBackColor = True
        '
        'btnStatusProductShift_R
        '
        btnStatusProductShift_R.Location = New System.Drawing.Point(328, 96)
        btnStatusProductShift_R.Name = "btnStatusProductShift_R"
        btnStatusProductShift_R.Size = New System.Drawing.Size(41, 23)
        btnStatusProductShift_R.TabIndex = 23
        btnStatusProductShift_R.Text = ">"
        btnStatusProductShift_R.UseVisualStyleBackColor = True
        '
        'btnStatusProductShiftAll_L
        '
        btnStatusProductShiftAll_L.Location = New System.Drawing.Point(328, 150)
        btnStatusProductShiftAll_L.Name = "btnStatusProductShiftAll_L"
        btnStatusProductShiftAll_L.Size = New System.Drawing.Size(41, 23)
        btnStatusProductShiftAll_L.TabIndex = 22
        btnStatusProductShiftAll_L.Text = "<<"
        btnStatusProductShiftAll_L.UseVisualStyleBackColor = True
        '
        'tabPagekage
        '
        tabPagekage.Controls.Add(chkAll_Package)
        tabPagekage.Controls.Add(GroupBox9)
        tabPagekage.Controls.Add(GroupBox10)
        tabPagekage.Controls.Add(btnPackageShift_L)
        tabPagekage.Controls.Add(btnPackageShiftAll_R)
        tabPagekage.Controls.Add(btnPackageShift_R)
        tabPagekage.Controls.Add(btnPackageShiftAll_L)
        tabPagekage.Location = New System.Drawing.Point(4, 22)
        tabPagekage.Name = "tabPagekage"
        tabPagekage.Size = New System.Drawing.Size(700, 377)
        tabPagekage.TabIndex = 5
        tabPagekage.Text = "บรรจุภัณฑ์"
        tabPagekage.UseVisualStyleBackColor = True
        '
        'chkAll_Package
        '
        chkAll_Package.AutoSize = True
        chkAll_Package.Location = New System.Drawing.Point(393, 342)
        chkAll_Package.Name = "chkAll_Package"
        chkAll_Package.Size = New System.Drawing.Size(118, 17)
        chkAll_Package.TabIndex = 28
        chkAll_Package.Text = "บรรจุภัณฑ์อะไรก็ได้"
        chkAll_Package.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        GroupBox9.Controls.Add(grdPackage_R)
        GroupBox9.Location = New System.Drawing.Point(385, 6)
        GroupBox9.Name = "GroupBox9"
        GroupBox9.Size = New System.Drawing.Size(299, 330)
        GroupBox9.TabIndex = 27
        GroupBox9.TabStop = False
        GroupBox9.Text = "ข้อมูลเลือก"
        '
        'grdPackage_R
        '
        grdPackage_R.AllowUserToAddRows = False
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        grdPackage_R.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle11
        grdPackage_R.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        grdPackage_R.BackgroundColor = System.Drawing.Color.White
        grdPackage_R.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        grdPackage_R.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn115, DataGridViewTextBoxColumn116, DataGridViewTextBoxColumn117})
        grdPackage_R.Location = New System.Drawing.Point(9, 13)
        grdPackage_R.Name = "grdPackage_R"
        grdPackage_R.RowHeadersVisible = False
        grdPackage_R.Size = New System.Drawing.Size(281, 304)
        grdPackage_R.TabIndex = 20
        '
        'DataGridViewTextBoxColumn115
        '
        DataGridViewTextBoxColumn115.DataPropertyName = "Package_Index"
        DataGridViewTextBoxColumn115.FillWeight = 149.2386!
        DataGridViewTextBoxColumn115.HeaderText = "PackageIndex"
        DataGridViewTextBoxColumn115.Name = "DataGridViewTextBoxColumn115"
        DataGridViewTextBoxColumn115.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn115.Visible = False
        '
        'DataGridViewTextBoxColumn116
        '
        DataGridViewTextBoxColumn116.DataPropertyName = "Package_Id"
        DataGridViewTextBoxColumn116.FillWeight = 50.76143!
        DataGridViewTextBoxColumn116.HeaderText = "รหัส"
        DataGridViewTextBoxColumn116.Name = "DataGridViewTextBoxColumn116"
        DataGridViewTextBoxColumn116.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn117
        '
        DataGridViewTextBoxColumn117.DataPropertyName = "Description"
        DataGridViewTextBoxColumn117.FillWeight = 149.2386!
        DataGridViewTextBoxColumn117.HeaderText = "บรรจุภัณฑ์"
        DataGridViewTextBoxColumn117.Name = "DataGridViewTextBoxColumn117"
        DataGridViewTextBoxColumn117.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GroupBox10
        '
        GroupBox10.Controls.Add(grdPackage_L)
        GroupBox10.Location = New System.Drawing.Point(16, 8)
        GroupBox10.Name = "GroupBox10"
        GroupBox10.Size = New System.Drawing.Size(298, 330)
        GroupBox10.TabIndex = 26
        GroupBox10.TabStop = False
        GroupBox10.Text = "ข้อมูลทั้งหมด"
        '
        'grdPackage_L
        '
        grdPackage_L.AllowUserToAddRows = False
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        grdPackage_L.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle12
        grdPackage_L.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        grdPackage_L.BackgroundColor = System.Drawing.Color.White
        grdPackage_L.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        grdPackage_L.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {col_PackageIndex, col_PackageId, col_PackageDescription})
        grdPackage_L.Location = New System.Drawing.Point(8, 16)
        grdPackage_L.Name = "grdPackage_L"
        grdPackage_L.RowHeadersVisible = False
        grdPackage_L.Size = New System.Drawing.Size(281, 304)
        grdPackage_L.TabIndex = 19
        '
        'col_PackageIndex
        '
        col_PackageIndex.DataPropertyName = "Package_Index"
        col_PackageIndex.FillWeight = 149.2386!
        col_PackageIndex.HeaderText = "PackageIndex"
        col_PackageIndex.Name = "col_PackageIndex"
        col_PackageIndex.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        col_PackageIndex.Visible = False
        '
        'col_PackageId
        '
        col_PackageId.DataPropertyName = "Package_Id"
        col_PackageId.FillWeight = 50.76143!
        col_PackageId.HeaderText = "รหัส"
        col_PackageId.Name = "col_PackageId"
        col_PackageId.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_PackageDescription
        '
        col_PackageDescription.DataPropertyName = "Description"
        col_PackageDescription.FillWeight = 149.2386!
        col_PackageDescription.HeaderText = "บรรจุภัณฑ์"
        col_PackageDescription.Name = "col_PackageDescription"
        col_PackageDescription.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnPackageShift_L
        '
        btnPackageShift_L.Location = New System.Drawing.Point(328, 179)
        btnPackageShift_L.Name = "btnPackageShift_L"
        btnPackageShift_L.Size = New System.Drawing.Size(41, 23)
        btnPackageShift_L.TabIndex = 25
        btnPackageShift_L.Text = "<"
        btnPackageShift_L.UseVisualStyleBackColor = True
        '
        'btnPackageShiftAll_R
        '
        btnPackageShiftAll_R.Location = New System.Drawing.Point(329, 67)
        btnPackageShiftAll_R.Name = "btnPackageShiftAll_R"
        btnPackageShiftAll_R.Size = New System.Drawing.Size(41, 23)
        btnPackageShiftAll_R.TabIndex = 24
        btnPackageShiftAll_R.Text = ">>"
        btnPackageShiftAll_R.UseVisualStyleBackColor = True
        '
        'btnPackageShift_R
        '
        btnPackageShift_R.Location = New System.Drawing.Point(328, 96)
        btnPackageShift_R.Name = "btnPackageShift_R"
        btnPackageShift_R.Size = New System.Drawing.Size(41, 23)
        btnPackageShift_R.TabIndex = 23
        btnPackageShift_R.Text = ">"
        btnPackageShift_R.UseVisualStyleBackColor = True
        '
        'btnPackageShiftAll_L
        '
        btnPackageShiftAll_L.Location = New System.Drawing.Point(328, 150)
        btnPackageShiftAll_L.Name = "btnPackageShiftAll_L"
        btnPackageShiftAll_L.Size = New System.Drawing.Size(41, 23)
        btnPackageShiftAll_L.TabIndex = 22
        btnPackageShiftAll_L.Text = "<<"
        btnPackageShiftAll_L.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        btnExit.Image = My.Resources.Resources.ออกจากระบบ
        btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnExit.Location = New System.Drawing.Point(624, 475)
        btnExit.Name = "btnExit"
        btnExit.Size = New System.Drawing.Size(95, 36)
        btnExit.TabIndex = 23
        btnExit.Text = "ยกเลิก"
        btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        btnSave.Image = My.Resources.Resources.Save
        btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnSave.Location = New System.Drawing.Point(528, 475)
        btnSave.Name = "btnSave"
        btnSave.Size = New System.Drawing.Size(93, 36)
        btnSave.TabIndex = 22
        btnSave.Text = "บันทึก"
        btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        btnSave.UseVisualStyleBackColor = True
        '
        'txtZoneID
        '
        txtZoneID.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        txtZoneID.ForeColor = System.Drawing.SystemColors.WindowText
        txtZoneID.Location = New System.Drawing.Point(62, 16)
        txtZoneID.MaxLength = 15
        txtZoneID.Name = "txtZoneID"
        txtZoneID.ReadOnly = True
        txtZoneID.Size = New System.Drawing.Size(151, 20)
        txtZoneID.TabIndex = 28
        '
        'lbZoneID
        '
        lbZoneID.AutoSize = True
        lbZoneID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        lbZoneID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lbZoneID.Location = New System.Drawing.Point(14, 16)
        lbZoneID.Name = "lbZoneID"
        lbZoneID.Size = New System.Drawing.Size(29, 13)
        lbZoneID.TabIndex = 29
        lbZoneID.Text = "รหัส"
        '
        'lblZoneDes
        '
        lblZoneDes.AutoSize = True
        lblZoneDes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        lblZoneDes.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblZoneDes.Location = New System.Drawing.Point(263, 19)
        lblZoneDes.Name = "lblZoneDes"
        lblZoneDes.Size = New System.Drawing.Size(70, 13)
        lblZoneDes.TabIndex = 31
        lblZoneDes.Text = "รายละเอียด"
        '
        'txtZoneDes
        '
        txtZoneDes.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        txtZoneDes.Location = New System.Drawing.Point(351, 16)
        txtZoneDes.MaxLength = 100
        txtZoneDes.Name = "txtZoneDes"
        txtZoneDes.ReadOnly = True
        txtZoneDes.Size = New System.Drawing.Size(270, 20)
        txtZoneDes.TabIndex = 30
        '
        'grpSearch
        '
        grpSearch.Controls.Add(txtZoneDes)
        grpSearch.Controls.Add(lblZoneDes)
        grpSearch.Controls.Add(lbZoneID)
        grpSearch.Controls.Add(txtZoneID)
        grpSearch.Location = New System.Drawing.Point(12, 6)
        grpSearch.Name = "grpSearch"
        grpSearch.Size = New System.Drawing.Size(709, 43)
        grpSearch.TabIndex = 24
        grpSearch.TabStop = False
        grpSearch.Text = "โซน"
        '
        'TabPage2
        '
        TabPage2.Controls.Add(CheckBox1)
        TabPage2.Controls.Add(GroupBox11)
        TabPage2.Controls.Add(GroupBox12)
        TabPage2.Controls.Add(Button1)
        TabPage2.Controls.Add(Button2)
        TabPage2.Controls.Add(Button3)
        TabPage2.Controls.Add(Button4)
        TabPage2.Location = New System.Drawing.Point(4, 22)
        TabPage2.Name = "TabPage2"
        TabPage2.Padding = New System.Windows.Forms.Padding(3)
        TabPage2.Size = New System.Drawing.Size(700, 377)
        TabPage2.TabIndex = 1
        TabPage2.Text = "ลูกค้า"
        TabPage2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        CheckBox1.AutoSize = True
        CheckBox1.Location = New System.Drawing.Point(393, 342)
        CheckBox1.Name = "CheckBox1"
        CheckBox1.Size = New System.Drawing.Size(107, 17)
        CheckBox1.TabIndex = 22
        CheckBox1.Text = "ลูกค้าคนไหนก็ได้"
        CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        GroupBox11.Controls.Add(DataGridView1)
        GroupBox11.Location = New System.Drawing.Point(385, 6)
        GroupBox11.Name = "GroupBox11"
        GroupBox11.Size = New System.Drawing.Size(299, 330)
        GroupBox11.TabIndex = 21
        GroupBox11.TabStop = False
        GroupBox11.Text = "ข้อมูลเลือก"
        '
        'DataGridView1
        '
        DataGridView1.AllowUserToAddRows = False
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridView1.BackgroundColor = System.Drawing.Color.White
        DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView1.Location = New System.Drawing.Point(8, 16)
        DataGridView1.Name = "DataGridView1"
        DataGridView1.RowHeadersVisible = False
        DataGridView1.Size = New System.Drawing.Size(281, 304)
        DataGridView1.TabIndex = 20
        '
        'GroupBox12
        '
        GroupBox12.Controls.Add(DataGridView2)
        GroupBox12.Location = New System.Drawing.Point(16, 8)
        GroupBox12.Name = "GroupBox12"
        GroupBox12.Size = New System.Drawing.Size(298, 330)
        GroupBox12.TabIndex = 20
        GroupBox12.TabStop = False
        GroupBox12.Text = "ข้อมูลทั้งหมด"
        '
        'DataGridView2
        '
        DataGridView2.AllowUserToAddRows = False
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridView2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle14
        DataGridView2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridView2.BackgroundColor = System.Drawing.Color.White
        DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn46, DataGridViewTextBoxColumn47, DataGridViewTextBoxColumn48})
        DataGridView2.Location = New System.Drawing.Point(8, 16)
        DataGridView2.Name = "DataGridView2"
        DataGridView2.RowHeadersVisible = False
        DataGridView2.Size = New System.Drawing.Size(281, 304)
        DataGridView2.TabIndex = 19
        '
        'DataGridViewTextBoxColumn46
        '
        DataGridViewTextBoxColumn46.DataPropertyName = "Customer_Index"
        DataGridViewTextBoxColumn46.HeaderText = "CustomerIndex"
        DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        DataGridViewTextBoxColumn46.Visible = False
        '
        'DataGridViewTextBoxColumn47
        '
        DataGridViewTextBoxColumn47.DataPropertyName = "Customer_Id"
        DataGridViewTextBoxColumn47.FillWeight = 50.76143!
        DataGridViewTextBoxColumn47.HeaderText = "รหัส"
        DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        '
        'DataGridViewTextBoxColumn48
        '
        DataGridViewTextBoxColumn48.DataPropertyName = "Customer_Name"
        DataGridViewTextBoxColumn48.FillWeight = 149.2386!
        DataGridViewTextBoxColumn48.HeaderText = "ลูกค้า"
        DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        '
        'Button1
        '
        Button1.Location = New System.Drawing.Point(328, 179)
        Button1.Name = "Button1"
        Button1.Size = New System.Drawing.Size(41, 23)
        Button1.TabIndex = 18
        Button1.Text = "<"
        Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Button2.Location = New System.Drawing.Point(329, 67)
        Button2.Name = "Button2"
        Button2.Size = New System.Drawing.Size(41, 23)
        Button2.TabIndex = 17
        Button2.Text = ">>"
        Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Button3.Location = New System.Drawing.Point(328, 96)
        Button3.Name = "Button3"
        Button3.Size = New System.Drawing.Size(41, 23)
        Button3.TabIndex = 16
        Button3.Text = ">"
        Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Button4.Location = New System.Drawing.Point(328, 150)
        Button4.Name = "Button4"
        Button4.Size = New System.Drawing.Size(41, 23)
        Button4.TabIndex = 15
        Button4.Text = "<<"
        Button4.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        TabPage3.Controls.Add(CheckBox2)
        TabPage3.Controls.Add(GroupBox13)
        TabPage3.Controls.Add(Button5)
        TabPage3.Controls.Add(Button6)
        TabPage3.Controls.Add(Button7)
        TabPage3.Controls.Add(Button8)
        TabPage3.Controls.Add(GroupBox14)
        TabPage3.Location = New System.Drawing.Point(4, 22)
        TabPage3.Name = "TabPage3"
        TabPage3.Size = New System.Drawing.Size(700, 377)
        TabPage3.TabIndex = 4
        TabPage3.Text = "ประเภทเอกสาร"
        TabPage3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        CheckBox2.AutoSize = True
        CheckBox2.Location = New System.Drawing.Point(393, 343)
        CheckBox2.Name = "CheckBox2"
        CheckBox2.Size = New System.Drawing.Size(141, 17)
        CheckBox2.TabIndex = 28
        CheckBox2.Text = "ประเภทเอกสารอะไรก็ได้"
        CheckBox2.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        GroupBox13.Controls.Add(DataGridView3)
        GroupBox13.Location = New System.Drawing.Point(385, 6)
        GroupBox13.Name = "GroupBox13"
        GroupBox13.Size = New System.Drawing.Size(299, 330)
        GroupBox13.TabIndex = 27
        GroupBox13.TabStop = False
        GroupBox13.Text = "ข้อมูลเลือก"
        '
        'DataGridView3
        '
        DataGridView3.AllowUserToAddRows = False
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridView3.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle15
        DataGridView3.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridView3.BackgroundColor = System.Drawing.Color.White
        DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView3.Location = New System.Drawing.Point(8, 16)
        DataGridView3.Name = "DataGridView3"
        DataGridView3.RowHeadersVisible = False
        DataGridView3.Size = New System.Drawing.Size(281, 304)
        DataGridView3.TabIndex = 20
        '
        'Button5
        '
        Button5.Location = New System.Drawing.Point(328, 179)
        Button5.Name = "Button5"
        Button5.Size = New System.Drawing.Size(41, 23)
        Button5.TabIndex = 25
        Button5.Text = "<"
        Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Button6.Location = New System.Drawing.Point(329, 67)
        Button6.Name = "Button6"
        Button6.Size = New System.Drawing.Size(41, 23)
        Button6.TabIndex = 24
        Button6.Text = ">>"
        Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Button7.Location = New System.Drawing.Point(328, 96)
        Button7.Name = "Button7"
        Button7.Size = New System.Drawing.Size(41, 23)
        Button7.TabIndex = 23
        Button7.Text = ">"
        Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Button8.Location = New System.Drawing.Point(328, 150)
        Button8.Name = "Button8"
        Button8.Size = New System.Drawing.Size(41, 23)
        Button8.TabIndex = 22
        Button8.Text = "<<"
        Button8.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        GroupBox14.Controls.Add(DataGridView4)
        GroupBox14.Location = New System.Drawing.Point(16, 8)
        GroupBox14.Name = "GroupBox14"
        GroupBox14.Size = New System.Drawing.Size(298, 330)
        GroupBox14.TabIndex = 26
        GroupBox14.TabStop = False
        GroupBox14.Text = "ข้อมูลทั้งหมด"
        '
        'DataGridView4
        '
        DataGridView4.AllowUserToAddRows = False
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridView4.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle16
        DataGridView4.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridView4.BackgroundColor = System.Drawing.Color.White
        DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn52, DataGridViewTextBoxColumn53, DataGridViewTextBoxColumn54})
        DataGridView4.Location = New System.Drawing.Point(8, 16)
        DataGridView4.Name = "DataGridView4"
        DataGridView4.RowHeadersVisible = False
        DataGridView4.Size = New System.Drawing.Size(281, 304)
        DataGridView4.TabIndex = 19
        '
        'DataGridViewTextBoxColumn52
        '
        DataGridViewTextBoxColumn52.DataPropertyName = "DocumentType_Index"
        DataGridViewTextBoxColumn52.HeaderText = "DocumentTypeIndex"
        DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        DataGridViewTextBoxColumn52.Visible = False
        '
        'DataGridViewTextBoxColumn53
        '
        DataGridViewTextBoxColumn53.DataPropertyName = "DocumentType_Id"
        DataGridViewTextBoxColumn53.FillWeight = 50.76143!
        DataGridViewTextBoxColumn53.HeaderText = "รหัส"
        DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        '
        'DataGridViewTextBoxColumn54
        '
        DataGridViewTextBoxColumn54.DataPropertyName = "Description"
        DataGridViewTextBoxColumn54.FillWeight = 149.2386!
        DataGridViewTextBoxColumn54.HeaderText = "ประเภทเอกสาร"
        DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        '
        'TabPage4
        '
        TabPage4.Controls.Add(CheckBox3)
        TabPage4.Controls.Add(GroupBox15)
        TabPage4.Controls.Add(GroupBox16)
        TabPage4.Controls.Add(Button9)
        TabPage4.Controls.Add(Button10)
        TabPage4.Controls.Add(Button11)
        TabPage4.Controls.Add(Button12)
        TabPage4.Location = New System.Drawing.Point(4, 22)
        TabPage4.Name = "TabPage4"
        TabPage4.Padding = New System.Windows.Forms.Padding(3)
        TabPage4.Size = New System.Drawing.Size(700, 377)
        TabPage4.TabIndex = 2
        TabPage4.Text = "ประเภทสินค้า"
        TabPage4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        CheckBox3.AutoSize = True
        CheckBox3.Location = New System.Drawing.Point(393, 343)
        CheckBox3.Name = "CheckBox3"
        CheckBox3.Size = New System.Drawing.Size(132, 17)
        CheckBox3.TabIndex = 28
        CheckBox3.Text = "ประเภทสินค้าอะไรก็ได้"
        CheckBox3.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        GroupBox15.Controls.Add(DataGridView5)
        GroupBox15.Location = New System.Drawing.Point(385, 6)
        GroupBox15.Name = "GroupBox15"
        GroupBox15.Size = New System.Drawing.Size(299, 330)
        GroupBox15.TabIndex = 27
        GroupBox15.TabStop = False
        GroupBox15.Text = "ข้อมูลเลือก"
        '
        'DataGridView5
        '
        DataGridView5.AllowUserToAddRows = False
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridView5.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle17
        DataGridView5.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridView5.BackgroundColor = System.Drawing.Color.White
        DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView5.Location = New System.Drawing.Point(8, 16)
        DataGridView5.Name = "DataGridView5"
        DataGridView5.RowHeadersVisible = False
        DataGridView5.Size = New System.Drawing.Size(281, 304)
        DataGridView5.TabIndex = 20
        '
        'GroupBox16
        '
        GroupBox16.Controls.Add(DataGridView6)
        GroupBox16.Location = New System.Drawing.Point(16, 8)
        GroupBox16.Name = "GroupBox16"
        GroupBox16.Size = New System.Drawing.Size(298, 330)
        GroupBox16.TabIndex = 26
        GroupBox16.TabStop = False
        GroupBox16.Text = "ข้อมูลทั้งหมด"
        '
        'DataGridView6
        '
        DataGridView6.AllowUserToAddRows = False
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridView6.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle18
        DataGridView6.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridView6.BackgroundColor = System.Drawing.Color.White
        DataGridView6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView6.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn58, DataGridViewTextBoxColumn59, DataGridViewTextBoxColumn60})
        DataGridView6.Location = New System.Drawing.Point(8, 16)
        DataGridView6.Name = "DataGridView6"
        DataGridView6.RowHeadersVisible = False
        DataGridView6.Size = New System.Drawing.Size(281, 304)
        DataGridView6.TabIndex = 19
        '
        'DataGridViewTextBoxColumn58
        '
        DataGridViewTextBoxColumn58.DataPropertyName = "ProductType_Index"
        DataGridViewTextBoxColumn58.HeaderText = "Product_Index"
        DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        DataGridViewTextBoxColumn58.Visible = False
        '
        'DataGridViewTextBoxColumn59
        '
        DataGridViewTextBoxColumn59.DataPropertyName = "ProductType_Id"
        DataGridViewTextBoxColumn59.FillWeight = 50.76143!
        DataGridViewTextBoxColumn59.HeaderText = "รหัส"
        DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        '
        'DataGridViewTextBoxColumn60
        '
        DataGridViewTextBoxColumn60.DataPropertyName = "Description"
        DataGridViewTextBoxColumn60.FillWeight = 149.2386!
        DataGridViewTextBoxColumn60.HeaderText = "ประเภทสินค้า"
        DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        '
        'Button9
        '
        Button9.Location = New System.Drawing.Point(328, 179)
        Button9.Name = "Button9"
        Button9.Size = New System.Drawing.Size(41, 23)
        Button9.TabIndex = 25
        Button9.Text = "<"
        Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Button10.Location = New System.Drawing.Point(329, 67)
        Button10.Name = "Button10"
        Button10.Size = New System.Drawing.Size(41, 23)
        Button10.TabIndex = 24
        Button10.Text = ">>"
        Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Button11.Location = New System.Drawing.Point(328, 96)
        Button11.Name = "Button11"
        Button11.Size = New System.Drawing.Size(41, 23)
        Button11.TabIndex = 23
        Button11.Text = ">"
        Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Button12.Location = New System.Drawing.Point(328, 150)
        Button12.Name = "Button12"
        Button12.Size = New System.Drawing.Size(41, 23)
        Button12.TabIndex = 22
        Button12.Text = "<<"
        Button12.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        TabPage5.Controls.Add(CheckBox4)
        TabPage5.Controls.Add(GroupBox17)
        TabPage5.Controls.Add(GroupBox18)
        TabPage5.Controls.Add(Button13)
        TabPage5.Controls.Add(Button14)
        TabPage5.Controls.Add(Button15)
        TabPage5.Controls.Add(Button16)
        TabPage5.Location = New System.Drawing.Point(4, 22)
        TabPage5.Name = "TabPage5"
        TabPage5.Size = New System.Drawing.Size(700, 377)
        TabPage5.TabIndex = 3
        TabPage5.Text = "สถานะสินค้า"
        TabPage5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        CheckBox4.AutoSize = True
        CheckBox4.Location = New System.Drawing.Point(393, 342)
        CheckBox4.Name = "CheckBox4"
        CheckBox4.Size = New System.Drawing.Size(126, 17)
        CheckBox4.TabIndex = 29
        CheckBox4.Text = "สถานะสินค้าอะไรก็ได้"
        CheckBox4.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        GroupBox17.Controls.Add(DataGridView7)
        GroupBox17.Location = New System.Drawing.Point(385, 6)
        GroupBox17.Name = "GroupBox17"
        GroupBox17.Size = New System.Drawing.Size(299, 330)
        GroupBox17.TabIndex = 28
        GroupBox17.TabStop = False
        GroupBox17.Text = "ข้อมูลเลือก"
        '
        'DataGridView7
        '
        DataGridView7.AllowUserToAddRows = False
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridView7.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle19
        DataGridView7.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridView7.BackgroundColor = System.Drawing.Color.White
        DataGridView7.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView7.Location = New System.Drawing.Point(8, 16)
        DataGridView7.Name = "DataGridView7"
        DataGridView7.RowHeadersVisible = False
        DataGridView7.Size = New System.Drawing.Size(281, 304)
        DataGridView7.TabIndex = 20
        '
        'GroupBox18
        '
        GroupBox18.Controls.Add(DataGridView8)
        GroupBox18.Location = New System.Drawing.Point(16, 8)
        GroupBox18.Name = "GroupBox18"
        GroupBox18.Size = New System.Drawing.Size(298, 330)
        GroupBox18.TabIndex = 26
        GroupBox18.TabStop = False
        GroupBox18.Text = "ข้อมูลทั้งหมด"
        '
        'DataGridView8
        '
        DataGridView8.AllowUserToAddRows = False
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridView8.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle20
        DataGridView8.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridView8.BackgroundColor = System.Drawing.Color.White
        DataGridView8.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView8.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn64, DataGridViewTextBoxColumn65, DataGridViewTextBoxColumn66})
        DataGridView8.Location = New System.Drawing.Point(8, 16)
        DataGridView8.Name = "DataGridView8"
        DataGridView8.RowHeadersVisible = False
        DataGridView8.Size = New System.Drawing.Size(281, 304)
        DataGridView8.TabIndex = 19
        '
        'DataGridViewTextBoxColumn64
        '
        DataGridViewTextBoxColumn64.DataPropertyName = "ItemStatus_Index"
        DataGridViewTextBoxColumn64.HeaderText = "ItemStatusIndex"
        DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        DataGridViewTextBoxColumn64.Visible = False
        '
        'DataGridViewTextBoxColumn65
        '
        DataGridViewTextBoxColumn65.DataPropertyName = "ItemStatus_Id"
        DataGridViewTextBoxColumn65.FillWeight = 50.76143!
        DataGridViewTextBoxColumn65.HeaderText = "รหัส"
        DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        '
        'DataGridViewTextBoxColumn66
        '
        DataGridViewTextBoxColumn66.DataPropertyName = "Description"
        DataGridViewTextBoxColumn66.FillWeight = 149.2386!
        DataGridViewTextBoxColumn66.HeaderText = "สถานะสินค้า"
        DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        '
        'Button13
        '
        Button13.Location = New System.Drawing.Point(328, 179)
        Button13.Name = "Button13"
        Button13.Size = New System.Drawing.Size(41, 23)
        Button13.TabIndex = 25
        Button13.Text = "<"
        Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Button14.Location = New System.Drawing.Point(329, 67)
        Button14.Name = "Button14"
        Button14.Size = New System.Drawing.Size(41, 23)
        Button14.TabIndex = 24
        Button14.Text = ">>"
        Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Button15.Location = New System.Drawing.Point(328, 96)
        Button15.Name = "Button15"
        Button15.Size = New System.Drawing.Size(41, 23)
        Button15.TabIndex = 23
        Button15.Text = ">"
        Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Button16.Location = New System.Drawing.Point(328, 150)
        Button16.Name = "Button16"
        Button16.Size = New System.Drawing.Size(41, 23)
        Button16.TabIndex = 22
        Button16.Text = "<<"
        Button16.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        TabPage6.Controls.Add(CheckBox5)
        TabPage6.Controls.Add(GroupBox19)
        TabPage6.Controls.Add(GroupBox20)
        TabPage6.Controls.Add(Button17)
        TabPage6.Controls.Add(Button18)
        TabPage6.Controls.Add(Button19)
        TabPage6.Controls.Add(Button20)
        TabPage6.Location = New System.Drawing.Point(4, 22)
        TabPage6.Name = "TabPage6"
        TabPage6.Size = New System.Drawing.Size(700, 377)
        TabPage6.TabIndex = 5
        TabPage6.Text = "บรรจุภัณฑ์"
        TabPage6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        CheckBox5.AutoSize = True
        CheckBox5.Location = New System.Drawing.Point(393, 342)
        CheckBox5.Name = "CheckBox5"
        CheckBox5.Size = New System.Drawing.Size(118, 17)
        CheckBox5.TabIndex = 28
        CheckBox5.Text = "บรรจุภัณฑ์อะไรก็ได้"
        CheckBox5.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        GroupBox19.Controls.Add(DataGridView9)
        GroupBox19.Location = New System.Drawing.Point(385, 6)
        GroupBox19.Name = "GroupBox19"
        GroupBox19.Size = New System.Drawing.Size(299, 330)
        GroupBox19.TabIndex = 27
        GroupBox19.TabStop = False
        GroupBox19.Text = "ข้อมูลเลือก"
        '
        'DataGridView9
        '
        DataGridView9.AllowUserToAddRows = False
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridView9.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle21
        DataGridView9.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridView9.BackgroundColor = System.Drawing.Color.White
        DataGridView9.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView9.Location = New System.Drawing.Point(8, 16)
        DataGridView9.Name = "DataGridView9"
        DataGridView9.RowHeadersVisible = False
        DataGridView9.Size = New System.Drawing.Size(281, 304)
        DataGridView9.TabIndex = 20
        '
        'GroupBox20
        '
        GroupBox20.Controls.Add(DataGridView10)
        GroupBox20.Location = New System.Drawing.Point(16, 8)
        GroupBox20.Name = "GroupBox20"
        GroupBox20.Size = New System.Drawing.Size(298, 330)
        GroupBox20.TabIndex = 26
        GroupBox20.TabStop = False
        GroupBox20.Text = "ข้อมูลทั้งหมด"
        '
        'DataGridView10
        '
        DataGridView10.AllowUserToAddRows = False
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridView10.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle22
        DataGridView10.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridView10.BackgroundColor = System.Drawing.Color.White
        DataGridView10.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView10.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn70, DataGridViewTextBoxColumn71, DataGridViewTextBoxColumn72})
        DataGridView10.Location = New System.Drawing.Point(8, 16)
        DataGridView10.Name = "DataGridView10"
        DataGridView10.RowHeadersVisible = False
        DataGridView10.Size = New System.Drawing.Size(281, 304)
        DataGridView10.TabIndex = 19
        '
        'DataGridViewTextBoxColumn70
        '
        DataGridViewTextBoxColumn70.DataPropertyName = "Package_Index"
        DataGridViewTextBoxColumn70.FillWeight = 149.2386!
        DataGridViewTextBoxColumn70.HeaderText = "PackageIndex"
        DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        DataGridViewTextBoxColumn70.Visible = False
        '
        'DataGridViewTextBoxColumn71
        '
        DataGridViewTextBoxColumn71.DataPropertyName = "Package_Id"
        DataGridViewTextBoxColumn71.FillWeight = 50.76143!
        DataGridViewTextBoxColumn71.HeaderText = "รหัส"
        DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        '
        'DataGridViewTextBoxColumn72
        '
        DataGridViewTextBoxColumn72.DataPropertyName = "Description"
        DataGridViewTextBoxColumn72.FillWeight = 149.2386!
        DataGridViewTextBoxColumn72.HeaderText = "บรรจุภัณฑ์"
        DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        '
        'Button17
        '
        Button17.Location = New System.Drawing.Point(328, 179)
        Button17.Name = "Button17"
        Button17.Size = New System.Drawing.Size(41, 23)
        Button17.TabIndex = 25
        Button17.Text = "<"
        Button17.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Button18.Location = New System.Drawing.Point(329, 67)
        Button18.Name = "Button18"
        Button18.Size = New System.Drawing.Size(41, 23)
        Button18.TabIndex = 24
        Button18.Text = ">>"
        Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Button19.Location = New System.Drawing.Point(328, 96)
        Button19.Name = "Button19"
        Button19.Size = New System.Drawing.Size(41, 23)
        Button19.TabIndex = 23
        Button19.Text = ">"
        Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Button20.Location = New System.Drawing.Point(328, 150)
        Button20.Name = "Button20"
        Button20.Size = New System.Drawing.Size(41, 23)
        Button20.TabIndex = 22
        Button20.Text = "<<"
        Button20.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        TabPage7.Location = New System.Drawing.Point(4, 22)
        TabPage7.Name = "TabPage7"
        TabPage7.Padding = New System.Windows.Forms.Padding(3)
        TabPage7.Size = New System.Drawing.Size(700, 377)
        TabPage7.TabIndex = 6
        TabPage7.Text = "สินค้า"
        TabPage7.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        TabPage8.Controls.Add(CheckBox6)
        TabPage8.Controls.Add(GroupBox21)
        TabPage8.Controls.Add(GroupBox22)
        TabPage8.Controls.Add(Button21)
        TabPage8.Controls.Add(Button22)
        TabPage8.Controls.Add(Button23)
        TabPage8.Controls.Add(Button24)
        TabPage8.Location = New System.Drawing.Point(4, 22)
        TabPage8.Name = "TabPage8"
        TabPage8.Padding = New System.Windows.Forms.Padding(3)
        TabPage8.Size = New System.Drawing.Size(700, 377)
        TabPage8.TabIndex = 1
        TabPage8.Text = "ลูกค้า"
        TabPage8.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        CheckBox6.AutoSize = True
        CheckBox6.Location = New System.Drawing.Point(393, 342)
        CheckBox6.Name = "CheckBox6"
        CheckBox6.Size = New System.Drawing.Size(107, 17)
        CheckBox6.TabIndex = 22
        CheckBox6.Text = "ลูกค้าคนไหนก็ได้"
        CheckBox6.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        GroupBox21.Controls.Add(DataGridView11)
        GroupBox21.Location = New System.Drawing.Point(385, 6)
        GroupBox21.Name = "GroupBox21"
        GroupBox21.Size = New System.Drawing.Size(299, 330)
        GroupBox21.TabIndex = 21
        GroupBox21.TabStop = False
        GroupBox21.Text = "ข้อมูลเลือก"
        '
        'DataGridView11
        '
        DataGridView11.AllowUserToAddRows = False
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridView11.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle23
        DataGridView11.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridView11.BackgroundColor = System.Drawing.Color.White
        DataGridView11.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView11.Location = New System.Drawing.Point(8, 16)
        DataGridView11.Name = "DataGridView11"
        DataGridView11.RowHeadersVisible = False
        DataGridView11.Size = New System.Drawing.Size(281, 304)
        DataGridView11.TabIndex = 20
        '
        'GroupBox22
        '
        GroupBox22.Controls.Add(DataGridView12)
        GroupBox22.Location = New System.Drawing.Point(16, 8)
        GroupBox22.Name = "GroupBox22"
        GroupBox22.Size = New System.Drawing.Size(298, 330)
        GroupBox22.TabIndex = 20
        GroupBox22.TabStop = False
        GroupBox22.Text = "ข้อมูลทั้งหมด"
        '
        'DataGridView12
        '
        DataGridView12.AllowUserToAddRows = False
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridView12.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle24
        DataGridView12.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridView12.BackgroundColor = System.Drawing.Color.White
        DataGridView12.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView12.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn76, DataGridViewTextBoxColumn77, DataGridViewTextBoxColumn78})
        DataGridView12.Location = New System.Drawing.Point(8, 16)
        DataGridView12.Name = "DataGridView12"
        DataGridView12.RowHeadersVisible = False
        DataGridView12.Size = New System.Drawing.Size(281, 304)
        DataGridView12.TabIndex = 19
        '
        'DataGridViewTextBoxColumn76
        '
        DataGridViewTextBoxColumn76.DataPropertyName = "Customer_Index"
        DataGridViewTextBoxColumn76.HeaderText = "CustomerIndex"
        DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        DataGridViewTextBoxColumn76.Visible = False
        '
        'DataGridViewTextBoxColumn77
        '
        DataGridViewTextBoxColumn77.DataPropertyName = "Customer_Id"
        DataGridViewTextBoxColumn77.FillWeight = 50.76143!
        DataGridViewTextBoxColumn77.HeaderText = "รหัส"
        DataGridViewTextBoxColumn77.Name = "DataGridViewTextBoxColumn77"
        '
        'DataGridViewTextBoxColumn78
        '
        DataGridViewTextBoxColumn78.DataPropertyName = "Customer_Name"
        DataGridViewTextBoxColumn78.FillWeight = 149.2386!
        DataGridViewTextBoxColumn78.HeaderText = "ลูกค้า"
        DataGridViewTextBoxColumn78.Name = "DataGridViewTextBoxColumn78"
        '
        'Button21
        '
        Button21.Location = New System.Drawing.Point(328, 179)
        Button21.Name = "Button21"
        Button21.Size = New System.Drawing.Size(41, 23)
        Button21.TabIndex = 18
        Button21.Text = "<"
        Button21.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Button22.Location = New System.Drawing.Point(329, 67)
        Button22.Name = "Button22"
        Button22.Size = New System.Drawing.Size(41, 23)
        Button22.TabIndex = 17
        Button22.Text = ">>"
        Button22.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Button23.Location = New System.Drawing.Point(328, 96)
        Button23.Name = "Button23"
        Button23.Size = New System.Drawing.Size(41, 23)
        Button23.TabIndex = 16
        Button23.Text = ">"
        Button23.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Button24.Location = New System.Drawing.Point(328, 150)
        Button24.Name = "Button24"
        Button24.Size = New System.Drawing.Size(41, 23)
        Button24.TabIndex = 15
        Button24.Text = "<<"
        Button24.UseVisualStyleBackColor = True
        '
        'TabPage9
        '
        TabPage9.Controls.Add(CheckBox7)
        TabPage9.Controls.Add(GroupBox23)
        TabPage9.Controls.Add(Button25)
        TabPage9.Controls.Add(Button26)
        TabPage9.Controls.Add(Button27)
        TabPage9.Controls.Add(Button28)
        TabPage9.Controls.Add(GroupBox24)
        TabPage9.Location = New System.Drawing.Point(4, 22)
        TabPage9.Name = "TabPage9"
        TabPage9.Size = New System.Drawing.Size(700, 377)
        TabPage9.TabIndex = 4
        TabPage9.Text = "ประเภทเอกสาร"
        TabPage9.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        CheckBox7.AutoSize = True
        CheckBox7.Location = New System.Drawing.Point(393, 343)
        CheckBox7.Name = "CheckBox7"
        CheckBox7.Size = New System.Drawing.Size(141, 17)
        CheckBox7.TabIndex = 28
        CheckBox7.Text = "ประเภทเอกสารอะไรก็ได้"
        CheckBox7.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        GroupBox23.Controls.Add(DataGridView13)
        GroupBox23.Location = New System.Drawing.Point(385, 6)
        GroupBox23.Name = "GroupBox23"
        GroupBox23.Size = New System.Drawing.Size(299, 330)
        GroupBox23.TabIndex = 27
        GroupBox23.TabStop = False
        GroupBox23.Text = "ข้อมูลเลือก"
        '
        'DataGridView13
        '
        DataGridView13.AllowUserToAddRows = False
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridView13.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle25
        DataGridView13.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridView13.BackgroundColor = System.Drawing.Color.White
        DataGridView13.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView13.Location = New System.Drawing.Point(8, 16)
        DataGridView13.Name = "DataGridView13"
        DataGridView13.RowHeadersVisible = False
        DataGridView13.Size = New System.Drawing.Size(281, 304)
        DataGridView13.TabIndex = 20
        '
        'Button25
        '
        Button25.Location = New System.Drawing.Point(328, 179)
        Button25.Name = "Button25"
        Button25.Size = New System.Drawing.Size(41, 23)
        Button25.TabIndex = 25
        Button25.Text = "<"
        Button25.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Button26.Location = New System.Drawing.Point(329, 67)
        Button26.Name = "Button26"
        Button26.Size = New System.Drawing.Size(41, 23)
        Button26.TabIndex = 24
        Button26.Text = ">>"
        Button26.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Button27.Location = New System.Drawing.Point(328, 96)
        Button27.Name = "Button27"
        Button27.Size = New System.Drawing.Size(41, 23)
        Button27.TabIndex = 23
        Button27.Text = ">"
        Button27.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Button28.Location = New System.Drawing.Point(328, 150)
        Button28.Name = "Button28"
        Button28.Size = New System.Drawing.Size(41, 23)
        Button28.TabIndex = 22
        Button28.Text = "<<"
        Button28.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        GroupBox24.Controls.Add(DataGridView14)
        GroupBox24.Location = New System.Drawing.Point(16, 8)
        GroupBox24.Name = "GroupBox24"
        GroupBox24.Size = New System.Drawing.Size(298, 330)
        GroupBox24.TabIndex = 26
        GroupBox24.TabStop = False
        GroupBox24.Text = "ข้อมูลทั้งหมด"
        '
        'DataGridView14
        '
        DataGridView14.AllowUserToAddRows = False
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridView14.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle26
        DataGridView14.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridView14.BackgroundColor = System.Drawing.Color.White
        DataGridView14.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView14.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn82, DataGridViewTextBoxColumn83, DataGridViewTextBoxColumn84})
        DataGridView14.Location = New System.Drawing.Point(8, 16)
        DataGridView14.Name = "DataGridView14"
        DataGridView14.RowHeadersVisible = False
        DataGridView14.Size = New System.Drawing.Size(281, 304)
        DataGridView14.TabIndex = 19
        '
        'DataGridViewTextBoxColumn82
        '
        DataGridViewTextBoxColumn82.DataPropertyName = "DocumentType_Index"
        DataGridViewTextBoxColumn82.HeaderText = "DocumentTypeIndex"
        DataGridViewTextBoxColumn82.Name = "DataGridViewTextBoxColumn82"
        DataGridViewTextBoxColumn82.Visible = False
        '
        'DataGridViewTextBoxColumn83
        '
        DataGridViewTextBoxColumn83.DataPropertyName = "DocumentType_Id"
        DataGridViewTextBoxColumn83.FillWeight = 50.76143!
        DataGridViewTextBoxColumn83.HeaderText = "รหัส"
        DataGridViewTextBoxColumn83.Name = "DataGridViewTextBoxColumn83"
        '
        'DataGridViewTextBoxColumn84
        '
        DataGridViewTextBoxColumn84.DataPropertyName = "Description"
        DataGridViewTextBoxColumn84.FillWeight = 149.2386!
        DataGridViewTextBoxColumn84.HeaderText = "ประเภทเอกสาร"
        DataGridViewTextBoxColumn84.Name = "DataGridViewTextBoxColumn84"
        '
        'TabPage10
        '
        TabPage10.Controls.Add(CheckBox8)
        TabPage10.Controls.Add(GroupBox25)
        TabPage10.Controls.Add(GroupBox26)
        TabPage10.Controls.Add(Button29)
        TabPage10.Controls.Add(Button30)
        TabPage10.Controls.Add(Button31)
        TabPage10.Controls.Add(Button32)
        TabPage10.Location = New System.Drawing.Point(4, 22)
        TabPage10.Name = "TabPage10"
        TabPage10.Padding = New System.Windows.Forms.Padding(3)
        TabPage10.Size = New System.Drawing.Size(700, 377)
        TabPage10.TabIndex = 2
        TabPage10.Text = "ประเภทสินค้า"
        TabPage10.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        CheckBox8.AutoSize = True
        CheckBox8.Location = New System.Drawing.Point(393, 343)
        CheckBox8.Name = "CheckBox8"
        CheckBox8.Size = New System.Drawing.Size(132, 17)
        CheckBox8.TabIndex = 28
        CheckBox8.Text = "ประเภทสินค้าอะไรก็ได้"
        CheckBox8.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        GroupBox25.Controls.Add(DataGridView15)
        GroupBox25.Location = New System.Drawing.Point(385, 6)
        GroupBox25.Name = "GroupBox25"
        GroupBox25.Size = New System.Drawing.Size(299, 330)
        GroupBox25.TabIndex = 27
        GroupBox25.TabStop = False
        GroupBox25.Text = "ข้อมูลเลือก"
        '
        'DataGridView15
        '
        DataGridView15.AllowUserToAddRows = False
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridView15.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle27
        DataGridView15.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridView15.BackgroundColor = System.Drawing.Color.White
        DataGridView15.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView15.Location = New System.Drawing.Point(8, 16)
        DataGridView15.Name = "DataGridView15"
        DataGridView15.RowHeadersVisible = False
        DataGridView15.Size = New System.Drawing.Size(281, 304)
        DataGridView15.TabIndex = 20
        '
        'GroupBox26
        '
        GroupBox26.Controls.Add(DataGridView16)
        GroupBox26.Location = New System.Drawing.Point(16, 8)
        GroupBox26.Name = "GroupBox26"
        GroupBox26.Size = New System.Drawing.Size(298, 330)
        GroupBox26.TabIndex = 26
        GroupBox26.TabStop = False
        GroupBox26.Text = "ข้อมูลทั้งหมด"
        '
        'DataGridView16
        '
        DataGridView16.AllowUserToAddRows = False
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridView16.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle28
        DataGridView16.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridView16.BackgroundColor = System.Drawing.Color.White
        DataGridView16.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView16.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn88, DataGridViewTextBoxColumn89, DataGridViewTextBoxColumn90})
        DataGridView16.Location = New System.Drawing.Point(8, 16)
        DataGridView16.Name = "DataGridView16"
        DataGridView16.RowHeadersVisible = False
        DataGridView16.Size = New System.Drawing.Size(281, 304)
        DataGridView16.TabIndex = 19
        '
        'DataGridViewTextBoxColumn88
        '
        DataGridViewTextBoxColumn88.DataPropertyName = "ProductType_Index"
        DataGridViewTextBoxColumn88.HeaderText = "Product_Index"
        DataGridViewTextBoxColumn88.Name = "DataGridViewTextBoxColumn88"
        DataGridViewTextBoxColumn88.Visible = False
        '
        'DataGridViewTextBoxColumn89
        '
        DataGridViewTextBoxColumn89.DataPropertyName = "ProductType_Id"
        DataGridViewTextBoxColumn89.FillWeight = 50.76143!
        DataGridViewTextBoxColumn89.HeaderText = "รหัส"
        DataGridViewTextBoxColumn89.Name = "DataGridViewTextBoxColumn89"
        '
        'DataGridViewTextBoxColumn90
        '
        DataGridViewTextBoxColumn90.DataPropertyName = "Description"
        DataGridViewTextBoxColumn90.FillWeight = 149.2386!
        DataGridViewTextBoxColumn90.HeaderText = "ประเภทสินค้า"
        DataGridViewTextBoxColumn90.Name = "DataGridViewTextBoxColumn90"
        '
        'Button29
        '
        Button29.Location = New System.Drawing.Point(328, 179)
        Button29.Name = "Button29"
        Button29.Size = New System.Drawing.Size(41, 23)
        Button29.TabIndex = 25
        Button29.Text = "<"
        Button29.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Button30.Location = New System.Drawing.Point(329, 67)
        Button30.Name = "Button30"
        Button30.Size = New System.Drawing.Size(41, 23)
        Button30.TabIndex = 24
        Button30.Text = ">>"
        Button30.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Button31.Location = New System.Drawing.Point(328, 96)
        Button31.Name = "Button31"
        Button31.Size = New System.Drawing.Size(41, 23)
        Button31.TabIndex = 23
        Button31.Text = ">"
        Button31.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Button32.Location = New System.Drawing.Point(328, 150)
        Button32.Name = "Button32"
        Button32.Size = New System.Drawing.Size(41, 23)
        Button32.TabIndex = 22
        Button32.Text = "<<"
        Button32.UseVisualStyleBackColor = True
        '
        'TabPage11
        '
        TabPage11.Controls.Add(CheckBox9)
        TabPage11.Controls.Add(GroupBox27)
        TabPage11.Controls.Add(GroupBox28)
        TabPage11.Controls.Add(Button33)
        TabPage11.Controls.Add(Button34)
        TabPage11.Controls.Add(Button35)
        TabPage11.Controls.Add(Button36)
        TabPage11.Location = New System.Drawing.Point(4, 22)
        TabPage11.Name = "TabPage11"
        TabPage11.Size = New System.Drawing.Size(700, 377)
        TabPage11.TabIndex = 3
        TabPage11.Text = "สถานะสินค้า"
        TabPage11.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        CheckBox9.AutoSize = True
        CheckBox9.Location = New System.Drawing.Point(393, 342)
        CheckBox9.Name = "CheckBox9"
        CheckBox9.Size = New System.Drawing.Size(126, 17)
        CheckBox9.TabIndex = 29
        CheckBox9.Text = "สถานะสินค้าอะไรก็ได้"
        CheckBox9.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        GroupBox27.Controls.Add(DataGridView17)
        GroupBox27.Location = New System.Drawing.Point(385, 6)
        GroupBox27.Name = "GroupBox27"
        GroupBox27.Size = New System.Drawing.Size(299, 330)
        GroupBox27.TabIndex = 28
        GroupBox27.TabStop = False
        GroupBox27.Text = "ข้อมูลเลือก"
        '
        'DataGridView17
        '
        DataGridView17.AllowUserToAddRows = False
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridView17.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle29
        DataGridView17.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridView17.BackgroundColor = System.Drawing.Color.White
        DataGridView17.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView17.Location = New System.Drawing.Point(8, 16)
        DataGridView17.Name = "DataGridView17"
        DataGridView17.RowHeadersVisible = False
        DataGridView17.Size = New System.Drawing.Size(281, 304)
        DataGridView17.TabIndex = 20
        '
        'GroupBox28
        '
        GroupBox28.Controls.Add(DataGridView18)
        GroupBox28.Location = New System.Drawing.Point(16, 8)
        GroupBox28.Name = "GroupBox28"
        GroupBox28.Size = New System.Drawing.Size(298, 330)
        GroupBox28.TabIndex = 26
        GroupBox28.TabStop = False
        GroupBox28.Text = "ข้อมูลทั้งหมด"
        '
        'DataGridView18
        '
        DataGridView18.AllowUserToAddRows = False
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridView18.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle30
        DataGridView18.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridView18.BackgroundColor = System.Drawing.Color.White
        DataGridView18.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView18.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn94, DataGridViewTextBoxColumn95, DataGridViewTextBoxColumn96})
        DataGridView18.Location = New System.Drawing.Point(8, 16)
        DataGridView18.Name = "DataGridView18"
        DataGridView18.RowHeadersVisible = False
        DataGridView18.Size = New System.Drawing.Size(281, 304)
        DataGridView18.TabIndex = 19
        '
        'DataGridViewTextBoxColumn94
        '
        DataGridViewTextBoxColumn94.DataPropertyName = "ItemStatus_Index"
        DataGridViewTextBoxColumn94.HeaderText = "ItemStatusIndex"
        DataGridViewTextBoxColumn94.Name = "DataGridViewTextBoxColumn94"
        DataGridViewTextBoxColumn94.Visible = False
        '
        'DataGridViewTextBoxColumn95
        '
        DataGridViewTextBoxColumn95.DataPropertyName = "ItemStatus_Id"
        DataGridViewTextBoxColumn95.FillWeight = 50.76143!
        DataGridViewTextBoxColumn95.HeaderText = "รหัส"
        DataGridViewTextBoxColumn95.Name = "DataGridViewTextBoxColumn95"
        '
        'DataGridViewTextBoxColumn96
        '
        DataGridViewTextBoxColumn96.DataPropertyName = "Description"
        DataGridViewTextBoxColumn96.FillWeight = 149.2386!
        DataGridViewTextBoxColumn96.HeaderText = "สถานะสินค้า"
        DataGridViewTextBoxColumn96.Name = "DataGridViewTextBoxColumn96"
        '
        'Button33
        '
        Button33.Location = New System.Drawing.Point(328, 179)
        Button33.Name = "Button33"
        Button33.Size = New System.Drawing.Size(41, 23)
        Button33.TabIndex = 25
        Button33.Text = "<"
        Button33.UseVisualStyleBackColor = True
        '
        'Button34
        '
        Button34.Location = New System.Drawing.Point(329, 67)
        Button34.Name = "Button34"
        Button34.Size = New System.Drawing.Size(41, 23)
        Button34.TabIndex = 24
        Button34.Text = ">>"
        Button34.UseVisualStyleBackColor = True
        '
        'Button35
        '
        Button35.Location = New System.Drawing.Point(328, 96)
        Button35.Name = "Button35"
        Button35.Size = New System.Drawing.Size(41, 23)
        Button35.TabIndex = 23
        Button35.Text = ">"
        Button35.UseVisualStyleBackColor = True
        '
        'Button36
        '
        Button36.Location = New System.Drawing.Point(328, 150)
        Button36.Name = "Button36"
        Button36.Size = New System.Drawing.Size(41, 23)
        Button36.TabIndex = 22
        Button36.Text = "<<"
        Button36.UseVisualStyleBackColor = True
        '
        'TabPage12
        '
        TabPage12.Controls.Add(CheckBox10)
        TabPage12.Controls.Add(GroupBox29)
        TabPage12.Controls.Add(GroupBox30)
        TabPage12.Controls.Add(Button37)
        TabPage12.Controls.Add(Button38)
        TabPage12.Controls.Add(Button39)
        TabPage12.Controls.Add(Button40)
        TabPage12.Location = New System.Drawing.Point(4, 22)
        TabPage12.Name = "TabPage12"
        TabPage12.Size = New System.Drawing.Size(700, 377)
        TabPage12.TabIndex = 5
        TabPage12.Text = "บรรจุภัณฑ์"
        TabPage12.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        CheckBox10.AutoSize = True
        CheckBox10.Location = New System.Drawing.Point(393, 342)
        CheckBox10.Name = "CheckBox10"
        CheckBox10.Size = New System.Drawing.Size(118, 17)
        CheckBox10.TabIndex = 28
        CheckBox10.Text = "บรรจุภัณฑ์อะไรก็ได้"
        CheckBox10.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        GroupBox29.Controls.Add(DataGridView19)
        GroupBox29.Location = New System.Drawing.Point(385, 6)
        GroupBox29.Name = "GroupBox29"
        GroupBox29.Size = New System.Drawing.Size(299, 330)
        GroupBox29.TabIndex = 27
        GroupBox29.TabStop = False
        GroupBox29.Text = "ข้อมูลเลือก"
        '
        'DataGridView19
        '
        DataGridView19.AllowUserToAddRows = False
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridView19.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle31
        DataGridView19.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridView19.BackgroundColor = System.Drawing.Color.White
        DataGridView19.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView19.Location = New System.Drawing.Point(8, 16)
        DataGridView19.Name = "DataGridView19"
        DataGridView19.RowHeadersVisible = False
        DataGridView19.Size = New System.Drawing.Size(281, 304)
        DataGridView19.TabIndex = 20
        '
        'GroupBox30
        '
        GroupBox30.Controls.Add(DataGridView20)
        GroupBox30.Location = New System.Drawing.Point(16, 8)
        GroupBox30.Name = "GroupBox30"
        GroupBox30.Size = New System.Drawing.Size(298, 330)
        GroupBox30.TabIndex = 26
        GroupBox30.TabStop = False
        GroupBox30.Text = "ข้อมูลทั้งหมด"
        '
        'DataGridView20
        '
        DataGridView20.AllowUserToAddRows = False
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridView20.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle32
        DataGridView20.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridView20.BackgroundColor = System.Drawing.Color.White
        DataGridView20.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView20.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn100, DataGridViewTextBoxColumn101, DataGridViewTextBoxColumn102})
        DataGridView20.Location = New System.Drawing.Point(8, 16)
        DataGridView20.Name = "DataGridView20"
        DataGridView20.RowHeadersVisible = False
        DataGridView20.Size = New System.Drawing.Size(281, 304)
        DataGridView20.TabIndex = 19
        '
        'DataGridViewTextBoxColumn100
        '
        DataGridViewTextBoxColumn100.DataPropertyName = "Package_Index"
        DataGridViewTextBoxColumn100.FillWeight = 149.2386!
        DataGridViewTextBoxColumn100.HeaderText = "PackageIndex"
        DataGridViewTextBoxColumn100.Name = "DataGridViewTextBoxColumn100"
        DataGridViewTextBoxColumn100.Visible = False
        '
        'DataGridViewTextBoxColumn101
        '
        DataGridViewTextBoxColumn101.DataPropertyName = "Package_Id"
        DataGridViewTextBoxColumn101.FillWeight = 50.76143!
        DataGridViewTextBoxColumn101.HeaderText = "รหัส"
        DataGridViewTextBoxColumn101.Name = "DataGridViewTextBoxColumn101"
        '
        'DataGridViewTextBoxColumn102
        '
        DataGridViewTextBoxColumn102.DataPropertyName = "Description"
        DataGridViewTextBoxColumn102.FillWeight = 149.2386!
        DataGridViewTextBoxColumn102.HeaderText = "บรรจุภัณฑ์"
        DataGridViewTextBoxColumn102.Name = "DataGridViewTextBoxColumn102"
        '
        'Button37
        '
        Button37.Location = New System.Drawing.Point(328, 179)
        Button37.Name = "Button37"
        Button37.Size = New System.Drawing.Size(41, 23)
        Button37.TabIndex = 25
        Button37.Text = "<"
        Button37.UseVisualStyleBackColor = True
        '
        'Button38
        '
        Button38.Location = New System.Drawing.Point(329, 67)
        Button38.Name = "Button38"
        Button38.Size = New System.Drawing.Size(41, 23)
        Button38.TabIndex = 24
        Button38.Text = ">>"
        Button38.UseVisualStyleBackColor = True
        '
        'Button39
        '
        Button39.Location = New System.Drawing.Point(328, 96)
        Button39.Name = "Button39"
        Button39.Size = New System.Drawing.Size(41, 23)
        Button39.TabIndex = 23
        Button39.Text = ">"
        Button39.UseVisualStyleBackColor = True
        '
        'Button40
        '
        Button40.Location = New System.Drawing.Point(328, 150)
        Button40.Name = "Button40"
        Button40.Size = New System.Drawing.Size(41, 23)
        Button40.TabIndex = 22
        Button40.Text = "<<"
        Button40.UseVisualStyleBackColor = True
        '
        'TabPage13
        '
        TabPage13.Location = New System.Drawing.Point(4, 22)
        TabPage13.Name = "TabPage13"
        TabPage13.Padding = New System.Windows.Forms.Padding(3)
        TabPage13.Size = New System.Drawing.Size(700, 377)
        TabPage13.TabIndex = 6
        TabPage13.Text = "สินค้า"
        TabPage13.UseVisualStyleBackColor = True
        '
        'GroupBox32
        '
        GroupBox32.Controls.Add(DataGridView22)
        GroupBox32.Location = New System.Drawing.Point(385, 6)
        GroupBox32.Name = "GroupBox32"
        GroupBox32.Size = New System.Drawing.Size(299, 330)
        GroupBox32.TabIndex = 21
        GroupBox32.TabStop = False
        GroupBox32.Text = "ข้อมูลเลือก"
        '
        'DataGridView22
        '
        DataGridView22.AllowUserToAddRows = False
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridView22.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle33
        DataGridView22.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridView22.BackgroundColor = System.Drawing.Color.White
        DataGridView22.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView22.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn106, DataGridViewTextBoxColumn107, DataGridViewTextBoxColumn108})
        DataGridView22.Location = New System.Drawing.Point(8, 16)
        DataGridView22.Name = "DataGridView22"
        DataGridView22.RowHeadersVisible = False
        DataGridView22.Size = New System.Drawing.Size(281, 304)
        DataGridView22.TabIndex = 20
        '
        'DataGridViewTextBoxColumn106
        '
        DataGridViewTextBoxColumn106.DataPropertyName = "Customer_Index"
        DataGridViewTextBoxColumn106.HeaderText = "CustomerIndex"
        DataGridViewTextBoxColumn106.Name = "DataGridViewTextBoxColumn106"
        DataGridViewTextBoxColumn106.Visible = False
        '
        'DataGridViewTextBoxColumn107
        '
        DataGridViewTextBoxColumn107.DataPropertyName = "Customer_Id"
        DataGridViewTextBoxColumn107.FillWeight = 50.76143!
        DataGridViewTextBoxColumn107.HeaderText = "รหัส"
        DataGridViewTextBoxColumn107.Name = "DataGridViewTextBoxColumn107"
        '
        'DataGridViewTextBoxColumn108
        '
        DataGridViewTextBoxColumn108.DataPropertyName = "Customer_Name"
        DataGridViewTextBoxColumn108.FillWeight = 149.2386!
        DataGridViewTextBoxColumn108.HeaderText = "ลูกค้า"
        DataGridViewTextBoxColumn108.Name = "DataGridViewTextBoxColumn108"
        '
        'Button41
        '
        Button41.Location = New System.Drawing.Point(328, 179)
        Button41.Name = "Button41"
        Button41.Size = New System.Drawing.Size(41, 23)
        Button41.TabIndex = 18
        Button41.Text = "<"
        Button41.UseVisualStyleBackColor = True
        '
        'Button42
        '
        Button42.Location = New System.Drawing.Point(329, 67)
        Button42.Name = "Button42"
        Button42.Size = New System.Drawing.Size(41, 23)
        Button42.TabIndex = 17
        Button42.Text = ">>"
        Button42.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        CheckBox11.AutoSize = True
        CheckBox11.Location = New System.Drawing.Point(393, 342)
        CheckBox11.Name = "CheckBox11"
        CheckBox11.Size = New System.Drawing.Size(107, 17)
        CheckBox11.TabIndex = 22
        CheckBox11.Text = "ลูกค้าคนไหนก็ได้"
        CheckBox11.UseVisualStyleBackColor = True
        '
        'GroupBox33
        '
        GroupBox33.Controls.Add(DataGridView23)
        GroupBox33.Location = New System.Drawing.Point(16, 8)
        GroupBox33.Name = "GroupBox33"
        GroupBox33.Size = New System.Drawing.Size(298, 330)
        GroupBox33.TabIndex = 20
        GroupBox33.TabStop = False
        GroupBox33.Text = "ข้อมูลทั้งหมด"
        '
        'DataGridView23
        '
        DataGridView23.AllowUserToAddRows = False
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridView23.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle34
        DataGridView23.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridView23.BackgroundColor = System.Drawing.Color.White
        DataGridView23.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView23.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn109, DataGridViewTextBoxColumn110, DataGridViewTextBoxColumn111})
        DataGridView23.Location = New System.Drawing.Point(8, 16)
        DataGridView23.Name = "DataGridView23"
        DataGridView23.RowHeadersVisible = False
        DataGridView23.Size = New System.Drawing.Size(281, 304)
        DataGridView23.TabIndex = 19
        '
        'DataGridViewTextBoxColumn109
        '
        DataGridViewTextBoxColumn109.DataPropertyName = "Customer_Index"
        DataGridViewTextBoxColumn109.HeaderText = "CustomerIndex"
        DataGridViewTextBoxColumn109.Name = "DataGridViewTextBoxColumn109"
        DataGridViewTextBoxColumn109.Visible = False
        '
        'DataGridViewTextBoxColumn110
        '
        DataGridViewTextBoxColumn110.DataPropertyName = "Customer_Id"
        DataGridViewTextBoxColumn110.FillWeight = 50.76143!
        DataGridViewTextBoxColumn110.HeaderText = "รหัส"
        DataGridViewTextBoxColumn110.Name = "DataGridViewTextBoxColumn110"
        '
        'DataGridViewTextBoxColumn111
        '
        DataGridViewTextBoxColumn111.DataPropertyName = "Customer_Name"
        DataGridViewTextBoxColumn111.FillWeight = 149.2386!
        DataGridViewTextBoxColumn111.HeaderText = "ลูกค้า"
        DataGridViewTextBoxColumn111.Name = "DataGridViewTextBoxColumn111"
        '
        'Button43
        '
        Button43.Location = New System.Drawing.Point(328, 96)
        Button43.Name = "Button43"
        Button43.Size = New System.Drawing.Size(41, 23)
        Button43.TabIndex = 16
        Button43.Text = ">"
        Button43.UseVisualStyleBackColor = True
        '
        'Button44
        '
        Button44.Location = New System.Drawing.Point(328, 150)
        Button44.Name = "Button44"
        Button44.Size = New System.Drawing.Size(41, 23)
        Button44.TabIndex = 15
        Button44.Text = "<<"
        Button44.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewTextBoxColumn1.DataPropertyName = "Customer_Index"
        DataGridViewTextBoxColumn1.HeaderText = "ลูกค้า"
        DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn1.Visible = False
        DataGridViewTextBoxColumn1.Width = 278
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewTextBoxColumn2.DataPropertyName = "Customer_Name"
        DataGridViewTextBoxColumn2.FillWeight = 50.76142!
        DataGridViewTextBoxColumn2.HeaderText = "ลูกค้า"
        DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn2.Visible = False
        DataGridViewTextBoxColumn2.Width = 278
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewTextBoxColumn3.DataPropertyName = "Customer_Id"
        DataGridViewTextBoxColumn3.FillWeight = 50.76142!
        DataGridViewTextBoxColumn3.HeaderText = "ประเภทเอกสาร"
        DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn3.Width = 278
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewTextBoxColumn4.DataPropertyName = "Customer_Index"
        DataGridViewTextBoxColumn4.FillWeight = 149.2386!
        DataGridViewTextBoxColumn4.HeaderText = "ประเภทเอกสาร"
        DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn4.Visible = False
        DataGridViewTextBoxColumn4.Width = 278
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewTextBoxColumn5.DataPropertyName = "DocumentType_Index"
        DataGridViewTextBoxColumn5.FillWeight = 50.76142!
        DataGridViewTextBoxColumn5.HeaderText = "ประเภทสินค้า"
        DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn5.Visible = False
        DataGridViewTextBoxColumn5.Width = 278
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewTextBoxColumn6.DataPropertyName = "DocumentType_Id"
        DataGridViewTextBoxColumn6.FillWeight = 50.76142!
        DataGridViewTextBoxColumn6.HeaderText = "ประเภทสิค้า"
        DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn6.Width = 278
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewTextBoxColumn7.DataPropertyName = "Description"
        DataGridViewTextBoxColumn7.FillWeight = 149.2386!
        DataGridViewTextBoxColumn7.HeaderText = "สถานะสินค้า"
        DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn7.Visible = False
        DataGridViewTextBoxColumn7.Width = 278
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewTextBoxColumn8.DataPropertyName = "DocumentType_Id"
        DataGridViewTextBoxColumn8.FillWeight = 50.76142!
        DataGridViewTextBoxColumn8.HeaderText = "ประเภทเอกสาร"
        DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn8.Width = 278
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewTextBoxColumn9.DataPropertyName = "Description"
        DataGridViewTextBoxColumn9.FillWeight = 149.2386!
        DataGridViewTextBoxColumn9.HeaderText = "บรรจุภัณฑ์"
        DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn9.Width = 278
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewTextBoxColumn10.DataPropertyName = "DocumentType_Index"
        DataGridViewTextBoxColumn10.FillWeight = 149.2386!
        DataGridViewTextBoxColumn10.HeaderText = "บรรจุภัณฑ์"
        DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn10.Visible = False
        DataGridViewTextBoxColumn10.Width = 278
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewTextBoxColumn11.DataPropertyName = "DocumentType_Id"
        DataGridViewTextBoxColumn11.FillWeight = 50.76142!
        DataGridViewTextBoxColumn11.HeaderText = "บรรจุภัณฑ์"
        DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn11.Width = 278
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewTextBoxColumn12.DataPropertyName = "Description"
        DataGridViewTextBoxColumn12.FillWeight = 149.2386!
        DataGridViewTextBoxColumn12.HeaderText = "บรรจุภัณฑ์"
        DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn12.Width = 278
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewTextBoxColumn13.DataPropertyName = "DocumentType_Index"
        DataGridViewTextBoxColumn13.HeaderText = "DocumentTypeIndex"
        DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewTextBoxColumn14.DataPropertyName = "DocumentType_Id"
        DataGridViewTextBoxColumn14.FillWeight = 50.76142!
        DataGridViewTextBoxColumn14.HeaderText = "รหัส"
        DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn14.Width = 71
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewTextBoxColumn15.DataPropertyName = "Description"
        DataGridViewTextBoxColumn15.FillWeight = 149.2386!
        DataGridViewTextBoxColumn15.HeaderText = "ประเภทเอกสาร"
        DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn15.Width = 207
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewTextBoxColumn16.DataPropertyName = "Customer_Index"
        DataGridViewTextBoxColumn16.HeaderText = "CustomerIndex"
        DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewTextBoxColumn17.DataPropertyName = "ProductType_Index"
        DataGridViewTextBoxColumn17.FillWeight = 50.76142!
        DataGridViewTextBoxColumn17.HeaderText = "Product_Index"
        DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn17.Visible = False
        DataGridViewTextBoxColumn17.Width = 71
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewTextBoxColumn18.DataPropertyName = "ProductType_Id"
        DataGridViewTextBoxColumn18.FillWeight = 50.76142!
        DataGridViewTextBoxColumn18.HeaderText = "รหัส"
        DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn18.Width = 278
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewTextBoxColumn19.DataPropertyName = "Description"
        DataGridViewTextBoxColumn19.FillWeight = 149.2386!
        DataGridViewTextBoxColumn19.HeaderText = "ประเภทสินค้า"
        DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn19.Visible = False
        DataGridViewTextBoxColumn19.Width = 278
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewTextBoxColumn20.DataPropertyName = "Customer_Index"
        DataGridViewTextBoxColumn20.FillWeight = 50.76142!
        DataGridViewTextBoxColumn20.HeaderText = "CustomerIndex"
        DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn20.Visible = False
        DataGridViewTextBoxColumn20.Width = 71
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewTextBoxColumn21.DataPropertyName = "Customer_Id"
        DataGridViewTextBoxColumn21.FillWeight = 50.76142!
        DataGridViewTextBoxColumn21.HeaderText = "ลูกค้า"
        DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn21.Width = 71
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewTextBoxColumn22.DataPropertyName = "Customer_Index"
        DataGridViewTextBoxColumn22.FillWeight = 149.2386!
        DataGridViewTextBoxColumn22.HeaderText = "CustomerIndex"
        DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn22.Visible = False
        DataGridViewTextBoxColumn22.Width = 207
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewTextBoxColumn23.DataPropertyName = "Customer_Id"
        DataGridViewTextBoxColumn23.FillWeight = 50.76142!
        DataGridViewTextBoxColumn23.HeaderText = "รหัส"
        DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn23.Width = 278
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewTextBoxColumn24.DataPropertyName = "Customer_Name"
        DataGridViewTextBoxColumn24.FillWeight = 149.2386!
        DataGridViewTextBoxColumn24.HeaderText = "ลูกค้า"
        DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn24.Visible = False
        DataGridViewTextBoxColumn24.Width = 207
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewTextBoxColumn25.DataPropertyName = "Customer_Id"
        DataGridViewTextBoxColumn25.FillWeight = 50.76142!
        DataGridViewTextBoxColumn25.HeaderText = "ลูกค้า"
        DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn25.Visible = False
        DataGridViewTextBoxColumn25.Width = 71
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewTextBoxColumn26.DataPropertyName = "Package_Index"
        DataGridViewTextBoxColumn26.FillWeight = 149.2386!
        DataGridViewTextBoxColumn26.HeaderText = "PackageIndex"
        DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn26.Visible = False
        DataGridViewTextBoxColumn26.Width = 71
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewTextBoxColumn27.DataPropertyName = "Package_Id"
        DataGridViewTextBoxColumn27.FillWeight = 50.76142!
        DataGridViewTextBoxColumn27.HeaderText = "รหัส"
        DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn27.Width = 207
        '
        'DataGridViewTextBoxColumn28
        '
        DataGridViewTextBoxColumn28.DataPropertyName = "Description"
        DataGridViewTextBoxColumn28.FillWeight = 149.2386!
        DataGridViewTextBoxColumn28.HeaderText = "บรรจุภัณฑ์"
        DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        DataGridViewTextBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn28.Visible = False
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewTextBoxColumn29.DataPropertyName = "Customer_Id"
        DataGridViewTextBoxColumn29.FillWeight = 50.76142!
        DataGridViewTextBoxColumn29.HeaderText = "รหัส"
        DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        DataGridViewTextBoxColumn29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn29.Width = 71
        '
        'DataGridViewTextBoxColumn30
        '
        DataGridViewTextBoxColumn30.DataPropertyName = "Customer_Name"
        DataGridViewTextBoxColumn30.FillWeight = 149.2386!
        DataGridViewTextBoxColumn30.HeaderText = "ลูกค้า"
        DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        DataGridViewTextBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn30.Width = 207
        '
        'DataGridViewTextBoxColumn31
        '
        DataGridViewTextBoxColumn31.DataPropertyName = "Package_Index"
        DataGridViewTextBoxColumn31.FillWeight = 149.2386!
        DataGridViewTextBoxColumn31.HeaderText = "PackageIndex"
        DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        DataGridViewTextBoxColumn31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn31.Visible = False
        '
        'DataGridViewTextBoxColumn32
        '
        DataGridViewTextBoxColumn32.DataPropertyName = "Package_Id"
        DataGridViewTextBoxColumn32.FillWeight = 50.76143!
        DataGridViewTextBoxColumn32.HeaderText = "รหัส"
        DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        DataGridViewTextBoxColumn32.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn32.Width = 71
        '
        'DataGridViewTextBoxColumn33
        '
        DataGridViewTextBoxColumn33.DataPropertyName = "Description"
        DataGridViewTextBoxColumn33.FillWeight = 149.2386!
        DataGridViewTextBoxColumn33.HeaderText = "บรรจุภัณฑ์"
        DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        DataGridViewTextBoxColumn33.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn33.Width = 207
        '
        'DataGridViewTextBoxColumn34
        '
        DataGridViewTextBoxColumn34.DataPropertyName = "DocumentType_Index"
        DataGridViewTextBoxColumn34.FillWeight = 149.2386!
        DataGridViewTextBoxColumn34.HeaderText = "DocumentTypeIndex"
        DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        DataGridViewTextBoxColumn34.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn34.Visible = False
        '
        'DataGridViewTextBoxColumn35
        '
        DataGridViewTextBoxColumn35.DataPropertyName = "DocumentType_Id"
        DataGridViewTextBoxColumn35.FillWeight = 50.76143!
        DataGridViewTextBoxColumn35.HeaderText = "รหัส"
        DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        DataGridViewTextBoxColumn35.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn35.Width = 71
        '
        'DataGridViewTextBoxColumn36
        '
        DataGridViewTextBoxColumn36.DataPropertyName = "Description"
        DataGridViewTextBoxColumn36.FillWeight = 149.2386!
        DataGridViewTextBoxColumn36.HeaderText = "ประเภทเอกสาร"
        DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        DataGridViewTextBoxColumn36.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn36.Width = 207
        '
        'DataGridViewTextBoxColumn43
        '
        DataGridViewTextBoxColumn43.DataPropertyName = "Customer_Index"
        DataGridViewTextBoxColumn43.HeaderText = "CustomerIndex"
        DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        DataGridViewTextBoxColumn43.Visible = False
        '
        'DataGridViewTextBoxColumn44
        '
        DataGridViewTextBoxColumn44.DataPropertyName = "Customer_Id"
        DataGridViewTextBoxColumn44.FillWeight = 50.76143!
        DataGridViewTextBoxColumn44.HeaderText = "รหัส"
        DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        DataGridViewTextBoxColumn44.Width = 71
        '
        'DataGridViewTextBoxColumn45
        '
        DataGridViewTextBoxColumn45.DataPropertyName = "Customer_Name"
        DataGridViewTextBoxColumn45.FillWeight = 149.2386!
        DataGridViewTextBoxColumn45.HeaderText = "ลูกค้า"
        DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        DataGridViewTextBoxColumn45.Width = 207
        '
        'DataGridViewTextBoxColumn49
        '
        DataGridViewTextBoxColumn49.DataPropertyName = "DocumentType_Index"
        DataGridViewTextBoxColumn49.HeaderText = "DocumentTypeIndex"
        DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        DataGridViewTextBoxColumn49.Visible = False
        '
        'DataGridViewTextBoxColumn50
        '
        DataGridViewTextBoxColumn50.DataPropertyName = "DocumentType_Id"
        DataGridViewTextBoxColumn50.FillWeight = 50.76143!
        DataGridViewTextBoxColumn50.HeaderText = "รหัส"
        DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        DataGridViewTextBoxColumn50.Width = 71
        '
        'DataGridViewTextBoxColumn51
        '
        DataGridViewTextBoxColumn51.DataPropertyName = "Description"
        DataGridViewTextBoxColumn51.FillWeight = 149.2386!
        DataGridViewTextBoxColumn51.HeaderText = "ประเภทเอกสาร"
        DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        DataGridViewTextBoxColumn51.Width = 207
        '
        'DataGridViewTextBoxColumn55
        '
        DataGridViewTextBoxColumn55.DataPropertyName = "ProductType_Index"
        DataGridViewTextBoxColumn55.FillWeight = 149.2386!
        DataGridViewTextBoxColumn55.HeaderText = "Product_Index"
        DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        DataGridViewTextBoxColumn55.Visible = False
        '
        'DataGridViewTextBoxColumn56
        '
        DataGridViewTextBoxColumn56.DataPropertyName = "ProductType_Id"
        DataGridViewTextBoxColumn56.FillWeight = 50.76143!
        DataGridViewTextBoxColumn56.HeaderText = "รหัส"
        DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        DataGridViewTextBoxColumn56.Width = 71
        '
        'DataGridViewTextBoxColumn57
        '
        DataGridViewTextBoxColumn57.DataPropertyName = "Description"
        DataGridViewTextBoxColumn57.FillWeight = 149.2386!
        DataGridViewTextBoxColumn57.HeaderText = "ประเภทสินค้า"
        DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        DataGridViewTextBoxColumn57.Width = 207
        '
        'DataGridViewTextBoxColumn61
        '
        DataGridViewTextBoxColumn61.DataPropertyName = "ItemStatus_Index"
        DataGridViewTextBoxColumn61.HeaderText = "ItemStatusIndex"
        DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        DataGridViewTextBoxColumn61.Visible = False
        '
        'DataGridViewTextBoxColumn62
        '
        DataGridViewTextBoxColumn62.DataPropertyName = "ItemStatus_Id"
        DataGridViewTextBoxColumn62.FillWeight = 50.76143!
        DataGridViewTextBoxColumn62.HeaderText = "รหัส"
        DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        DataGridViewTextBoxColumn62.Width = 71
        '
        'DataGridViewTextBoxColumn63
        '
        DataGridViewTextBoxColumn63.DataPropertyName = "Description"
        DataGridViewTextBoxColumn63.FillWeight = 149.2386!
        DataGridViewTextBoxColumn63.HeaderText = "สถานะสินค้า"
        DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        DataGridViewTextBoxColumn63.Width = 207
        '
        'DataGridViewTextBoxColumn67
        '
        DataGridViewTextBoxColumn67.DataPropertyName = "Package_Index"
        DataGridViewTextBoxColumn67.FillWeight = 149.2386!
        DataGridViewTextBoxColumn67.HeaderText = "PackageIndex"
        DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        DataGridViewTextBoxColumn67.Visible = False
        '
        'DataGridViewTextBoxColumn68
        '
        DataGridViewTextBoxColumn68.DataPropertyName = "Package_Id"
        DataGridViewTextBoxColumn68.FillWeight = 50.76143!
        DataGridViewTextBoxColumn68.HeaderText = "รหัส"
        DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        DataGridViewTextBoxColumn68.Width = 71
        '
        'DataGridViewTextBoxColumn69
        '
        DataGridViewTextBoxColumn69.DataPropertyName = "Description"
        DataGridViewTextBoxColumn69.FillWeight = 149.2386!
        DataGridViewTextBoxColumn69.HeaderText = "บรรจุภัณฑ์"
        DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        DataGridViewTextBoxColumn69.Width = 207
        '
        'DataGridViewTextBoxColumn73
        '
        DataGridViewTextBoxColumn73.DataPropertyName = "Customer_Index"
        DataGridViewTextBoxColumn73.HeaderText = "CustomerIndex"
        DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        DataGridViewTextBoxColumn73.Visible = False
        '
        'DataGridViewTextBoxColumn74
        '
        DataGridViewTextBoxColumn74.DataPropertyName = "Customer_Id"
        DataGridViewTextBoxColumn74.FillWeight = 50.76143!
        DataGridViewTextBoxColumn74.HeaderText = "รหัส"
        DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        DataGridViewTextBoxColumn74.Width = 71
        '
        'DataGridViewTextBoxColumn75
        '
        DataGridViewTextBoxColumn75.DataPropertyName = "Customer_Name"
        DataGridViewTextBoxColumn75.FillWeight = 149.2386!
        DataGridViewTextBoxColumn75.HeaderText = "ลูกค้า"
        DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        DataGridViewTextBoxColumn75.Width = 207
        '
        'DataGridViewTextBoxColumn79
        '
        DataGridViewTextBoxColumn79.DataPropertyName = "DocumentType_Index"
        DataGridViewTextBoxColumn79.HeaderText = "DocumentTypeIndex"
        DataGridViewTextBoxColumn79.Name = "DataGridViewTextBoxColumn79"
        DataGridViewTextBoxColumn79.Visible = False
        '
        'DataGridViewTextBoxColumn80
        '
        DataGridViewTextBoxColumn80.DataPropertyName = "DocumentType_Id"
        DataGridViewTextBoxColumn80.FillWeight = 50.76143!
        DataGridViewTextBoxColumn80.HeaderText = "รหัส"
        DataGridViewTextBoxColumn80.Name = "DataGridViewTextBoxColumn80"
        DataGridViewTextBoxColumn80.Width = 71
        '
        'DataGridViewTextBoxColumn81
        '
        DataGridViewTextBoxColumn81.DataPropertyName = "Description"
        DataGridViewTextBoxColumn81.FillWeight = 149.2386!
        DataGridViewTextBoxColumn81.HeaderText = "ประเภทเอกสาร"
        DataGridViewTextBoxColumn81.Name = "DataGridViewTextBoxColumn81"
        DataGridViewTextBoxColumn81.Width = 207
        '
        'DataGridViewTextBoxColumn85
        '
        DataGridViewTextBoxColumn85.DataPropertyName = "ProductType_Index"
        DataGridViewTextBoxColumn85.FillWeight = 149.2386!
        DataGridViewTextBoxColumn85.HeaderText = "Product_Index"
        DataGridViewTextBoxColumn85.Name = "DataGridViewTextBoxColumn85"
        DataGridViewTextBoxColumn85.Visible = False
        '
        'DataGridViewTextBoxColumn86
        '
        DataGridViewTextBoxColumn86.DataPropertyName = "ProductType_Id"
        DataGridViewTextBoxColumn86.FillWeight = 50.76143!
        DataGridViewTextBoxColumn86.HeaderText = "รหัส"
        DataGridViewTextBoxColumn86.Name = "DataGridViewTextBoxColumn86"
        DataGridViewTextBoxColumn86.Width = 71
        '
        'DataGridViewTextBoxColumn87
        '
        DataGridViewTextBoxColumn87.DataPropertyName = "Description"
        DataGridViewTextBoxColumn87.FillWeight = 149.2386!
        DataGridViewTextBoxColumn87.HeaderText = "ประเภทสินค้า"
        DataGridViewTextBoxColumn87.Name = "DataGridViewTextBoxColumn87"
        DataGridViewTextBoxColumn87.Width = 207
        '
        'DataGridViewTextBoxColumn91
        '
        DataGridViewTextBoxColumn91.DataPropertyName = "ItemStatus_Index"
        DataGridViewTextBoxColumn91.HeaderText = "ItemStatusIndex"
        DataGridViewTextBoxColumn91.Name = "DataGridViewTextBoxColumn91"
        DataGridViewTextBoxColumn91.Visible = False
        '
        'DataGridViewTextBoxColumn92
        '
        DataGridViewTextBoxColumn92.DataPropertyName = "ItemStatus_Id"
        DataGridViewTextBoxColumn92.FillWeight = 50.76143!
        DataGridViewTextBoxColumn92.HeaderText = "รหัส"
        DataGridViewTextBoxColumn92.Name = "DataGridViewTextBoxColumn92"
        DataGridViewTextBoxColumn92.Width = 71
        '
        'DataGridViewTextBoxColumn93
        '
        DataGridViewTextBoxColumn93.DataPropertyName = "Description"
        DataGridViewTextBoxColumn93.FillWeight = 149.2386!
        DataGridViewTextBoxColumn93.HeaderText = "สถานะสินค้า"
        DataGridViewTextBoxColumn93.Name = "DataGridViewTextBoxColumn93"
        DataGridViewTextBoxColumn93.Width = 207
        '
        'DataGridViewTextBoxColumn97
        '
        DataGridViewTextBoxColumn97.DataPropertyName = "Package_Index"
        DataGridViewTextBoxColumn97.FillWeight = 149.2386!
        DataGridViewTextBoxColumn97.HeaderText = "PackageIndex"
        DataGridViewTextBoxColumn97.Name = "DataGridViewTextBoxColumn97"
        DataGridViewTextBoxColumn97.Visible = False
        '
        'DataGridViewTextBoxColumn98
        '
        DataGridViewTextBoxColumn98.DataPropertyName = "Package_Id"
        DataGridViewTextBoxColumn98.FillWeight = 50.76143!
        DataGridViewTextBoxColumn98.HeaderText = "รหัส"
        DataGridViewTextBoxColumn98.Name = "DataGridViewTextBoxColumn98"
        DataGridViewTextBoxColumn98.Width = 71
        '
        'DataGridViewTextBoxColumn99
        '
        DataGridViewTextBoxColumn99.DataPropertyName = "Description"
        DataGridViewTextBoxColumn99.FillWeight = 149.2386!
        DataGridViewTextBoxColumn99.HeaderText = "บรรจุภัณฑ์"
        DataGridViewTextBoxColumn99.Name = "DataGridViewTextBoxColumn99"
        DataGridViewTextBoxColumn99.Width = 207
        '
        'DataGridViewTextBoxColumn103
        '
        DataGridViewTextBoxColumn103.DataPropertyName = "Customer_Index"
        DataGridViewTextBoxColumn103.HeaderText = "CustomerIndex"
        DataGridViewTextBoxColumn103.Name = "DataGridViewTextBoxColumn103"
        DataGridViewTextBoxColumn103.Visible = False
        '
        'DataGridViewTextBoxColumn104
        '
        DataGridViewTextBoxColumn104.DataPropertyName = "Customer_Id"
        DataGridViewTextBoxColumn104.FillWeight = 50.76143!
        DataGridViewTextBoxColumn104.HeaderText = "รหัส"
        DataGridViewTextBoxColumn104.Name = "DataGridViewTextBoxColumn104"
        DataGridViewTextBoxColumn104.Width = 71
        '
        'DataGridViewTextBoxColumn105
        '
        DataGridViewTextBoxColumn105.DataPropertyName = "Customer_Name"
        DataGridViewTextBoxColumn105.FillWeight = 149.2386!
        DataGridViewTextBoxColumn105.HeaderText = "ลูกค้า"
        DataGridViewTextBoxColumn105.Name = "DataGridViewTextBoxColumn105"
        DataGridViewTextBoxColumn105.Width = 207
        '
        'frmZoneConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(731, 517)
        Me.Controls.Add(Me.grpSearch)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.tab)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmZoneConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "เงือนไขการจัดเก็บ"
        tab.ResumeLayout(False)
        tabSku.ResumeLayout(False)
        tabSku.PerformLayout()
        GroupBox34.ResumeLayout(False)
        CType(grdSku_R, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox31.ResumeLayout(False)
        CType(grdSku_L, System.ComponentModel.ISupportInitialize).EndInit()
        tabCustomer.ResumeLayout(False)
        tabCustomer.PerformLayout()
        GroupBox2.ResumeLayout(False)
        CType(grdCustomer_R, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox1.ResumeLayout(False)
        CType(grdCustomer_L, System.ComponentModel.ISupportInitialize).EndInit()
        tabDocType.ResumeLayout(False)
        tabDocType.PerformLayout()
        GroupBox3.ResumeLayout(False)
        CType(grdDocType_R, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox4.ResumeLayout(False)
        CType(grdDocType_L, System.ComponentModel.ISupportInitialize).EndInit()
        tabProductype.ResumeLayout(False)
        tabProductype.PerformLayout()
        GroupBox5.ResumeLayout(False)
        CType(grdProductType_R, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox6.ResumeLayout(False)
        CType(grdProductType_L, System.ComponentModel.ISupportInitialize).EndInit()
        tabItemStatus.ResumeLayout(False)
        tabItemStatus.PerformLayout()
        GroupBox7.ResumeLayout(False)
        CType(grdStatusProduct_R, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox8.ResumeLayout(False)
        CType(grdStatusProduct_L, System.ComponentModel.ISupportInitialize).EndInit()
        tabPagekage.ResumeLayout(False)
        tabPagekage.PerformLayout()
        GroupBox9.ResumeLayout(False)
        CType(grdPackage_R, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox10.ResumeLayout(False)
        CType(grdPackage_L, System.ComponentModel.ISupportInitialize).EndInit()
        grpSearch.ResumeLayout(False)
        grpSearch.PerformLayout()
        TabPage2.ResumeLayout(False)
        TabPage2.PerformLayout()
        GroupBox11.ResumeLayout(False)
        CType(DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox12.ResumeLayout(False)
        CType(DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        TabPage3.ResumeLayout(False)
        TabPage3.PerformLayout()
        GroupBox13.ResumeLayout(False)
        CType(DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox14.ResumeLayout(False)
        CType(DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        TabPage4.ResumeLayout(False)
        TabPage4.PerformLayout()
        GroupBox15.ResumeLayout(False)
        CType(DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox16.ResumeLayout(False)
        CType(DataGridView6, System.ComponentModel.ISupportInitialize).EndInit()
        TabPage5.ResumeLayout(False)
        TabPage5.PerformLayout()
        GroupBox17.ResumeLayout(False)
        CType(DataGridView7, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox18.ResumeLayout(False)
        CType(DataGridView8, System.ComponentModel.ISupportInitialize).EndInit()
        TabPage6.ResumeLayout(False)
        TabPage6.PerformLayout()
        GroupBox19.ResumeLayout(False)
        CType(DataGridView9, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox20.ResumeLayout(False)
        CType(DataGridView10, System.ComponentModel.ISupportInitialize).EndInit()
        TabPage8.ResumeLayout(False)
        TabPage8.PerformLayout()
        GroupBox21.ResumeLayout(False)
        CType(DataGridView11, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox22.ResumeLayout(False)
        CType(DataGridView12, System.ComponentModel.ISupportInitialize).EndInit()
        TabPage9.ResumeLayout(False)
        TabPage9.PerformLayout()
        GroupBox23.ResumeLayout(False)
        CType(DataGridView13, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox24.ResumeLayout(False)
        CType(DataGridView14, System.ComponentModel.ISupportInitialize).EndInit()
        TabPage10.ResumeLayout(False)
        TabPage10.PerformLayout()
        GroupBox25.ResumeLayout(False)
        CType(DataGridView15, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox26.ResumeLayout(False)
        CType(DataGridView16, System.ComponentModel.ISupportInitialize).EndInit()
        TabPage11.ResumeLayout(False)
        TabPage11.PerformLayout()
        GroupBox27.ResumeLayout(False)
        CType(DataGridView17, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox28.ResumeLayout(False)
        CType(DataGridView18, System.ComponentModel.ISupportInitialize).EndInit()
        TabPage12.ResumeLayout(False)
        TabPage12.PerformLayout()
        GroupBox29.ResumeLayout(False)
        CType(DataGridView19, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox30.ResumeLayout(False)
        CType(DataGridView20, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox32.ResumeLayout(False)
        CType(DataGridView22, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox33.ResumeLayout(False)
        CType(DataGridView23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
