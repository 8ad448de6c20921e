' Declares the controls and grid columns of the frmZoneConfig form as Friend WithEvents fields:
' shift buttons, DataGridViews and their text columns, select-all check boxes, tab pages, a
' customer lookup box, a SKU search box and a row-count label. Every field is only declared here,
' so each stays Nothing until the form's setup code creates and assigns it. The DesignerGenerated
' attribute tells the Windows Forms designer to treat the class as its own, and Partial lets these
' fields join the other declarations of the same class at compile time.
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmZoneConfig
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents turns each field into a property, so any method with a Handles clause naming it
    ''' is attached when a Button is assigned. Assigning a different Button later detaches those
    ''' handlers from the old instance and reattaches them to the new one.
    ''' </summary>
    Friend WithEvents btnPackageShift_L As System.Windows.Forms.Button
    Friend WithEvents btnPackageShiftAll_R As System.Windows.Forms.Button
    Friend WithEvents btnPackageShift_R As System.Windows.Forms.Button
    Friend WithEvents btnPackageShiftAll_L As System.Windows.Forms.Button
    ''' <summary>
    ''' Declaring a column field places it in no grid. A column shows only after it is added to a
    ''' DataGridView's Columns collection, and one column instance can belong to just one grid at a
    ''' time, so reusing a field in a second grid throws.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Until these grids are created and assigned, reading any of these fields gives Nothing, so
    ''' code running before setup cannot touch their Rows or Columns.
    ''' </summary>
    Friend WithEvents grdCustomer_R As System.Windows.Forms.DataGridView
    Friend WithEvents grdDocType_R As System.Windows.Forms.DataGridView
    Friend WithEvents grdProductType_R As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents grdStatusProduct_R As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Because these check boxes are WithEvents, their CheckedChanged handlers also run when code
    ''' sets Checked, not only when the user clicks. A handler that changes grid rows and then sets
    ''' a check box back can therefore re-enter itself.
    ''' </summary>
    Friend WithEvents chkAll_Customer As System.Windows.Forms.CheckBox
    Friend WithEvents chkAll_DocumentType As System.Windows.Forms.CheckBox
    Friend WithEvents chkAll_ProductType As System.Windows.Forms.CheckBox
    Friend WithEvents chkAll_Status As System.Windows.Forms.CheckBox
    Friend WithEvents chkAll_Package As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A TabPage field shows nothing by itself. A page appears only once it is added to a
    ''' TabControl's TabPages collection, and the order of those additions sets the tab order, not
    ''' the order of these fields.
    ''' </summary>
    Friend WithEvents tabSku As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn46 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn47 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn48 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' These generically named buttons are WithEvents like the named ones, so they take part in
    ''' Handles wiring in the same way.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn49 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn51 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn52 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn53 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn54 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn55 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn103 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn104 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn105 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The order of field declarations has no effect on layout. Position and stacking come from the
    ''' order controls are added to their parent's Controls collection and from their Location and
    ''' Dock settings.
    ''' </summary>
    Friend WithEvents grdPackage_R As System.Windows.Forms.DataGridView
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    ''' <summary>
    ''' The customer button and the textbox below it are separate fields. Any link between them,
    ''' such as a lookup filling the textbox, exists only in the handlers that use both.
    ''' </summary>
    Friend WithEvents btnCustomer As System.Windows.Forms.Button
    Friend WithEvents txtCustomer_Id As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' A TextBox Text property returns an empty string, not Nothing, when no text has been typed,
    ''' so a search that reads it gets a string in every case.
    ''' </summary>
    Friend WithEvents txtSeachSkuId As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn112 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn113 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn114 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A DataGridViewTextBoxColumn displays each cell's value through its formatted string. An
    ''' index held in such a column therefore reads back as whatever object was stored in the cell,
    ''' and converting it to a number is up to the code that reads it.
    ''' </summary>
    Friend WithEvents Co_Sku_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Co_Sku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Co_Str1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The _R and _L suffixes are part of these field names only. The declarations give these
    ''' columns no grid, header text or data binding.
    ''' </summary>
    Friend WithEvents col_Customer_Index_R As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_CustomerId_R As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_CustomerName_R As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_CustomerIndex_L As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_CustomerId_L As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCustomer_Name_L As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DocumentTypeIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DocumentTypeId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ProductTypeIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ProductIdType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ProductTypeDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ItemStatusIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_ItemStatusId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_StatusDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn115 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn116 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn117 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PackageIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PackageId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PackageDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A Label does not track any grid. Its Text changes only when code sets it, so a row count
    ''' shown here is correct only if it is refreshed after every change to the rows it reports.
    ''' </summary>
    Friend WithEvents lbCountRows As System.Windows.Forms.Label

End Class
