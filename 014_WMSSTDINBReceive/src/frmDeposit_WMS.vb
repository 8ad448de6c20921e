' Sets up the receive (deposit) order screen from stored field configuration and fills its lookup
' controls from master-data operation objects. Config_Order hides, and Config_Order_Enable
' disables, groups of controls named by the rows that tb_Order.getFieldConfig returns. In both
' methods, rows naming a tab page remove that page outright. Config_OrderItem hides order-item
' grid columns in the same way. The search methods bind the document type, plan receive and print
' combos for a process id, and refresh the customer, supplier and department boxes from an index
' kept in _Customer_Index or in the Id text box's Tag. Every method except Config_OrderItem passes
' its errors back to the caller.
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula.Common
Imports WMS_STD_Formula.Define
Imports WMS_STD_Formula.Utility
Imports WMS_STD_Master_Datalayer.ms_ItemUnit_Operation
Imports WMS_STD_Master_Datalayer.ms_Language_Operation
Imports WMS_STD_Master_Datalayer.ms_MFG_Process_Operation

Imports System.Drawing.Printing
Imports System.Windows

Imports WMS_STD_INB_Receive_Datalayer
Imports WMS_STD_INB_Receive_Datalayer.tb_Receive_Operation
Imports WMS_STD_INB_Receive_Datalayer.tb_Order_Operation
Imports WMS_STD_INB_Receive_Datalayer.tb_ReceiveItem_Operation
Imports WMS_STD_Formula
Imports WMS_STD_Formula.W_Standard.Standard_Receive
Imports WMS_STD_Formula.W_Module.Standard_Configuration
Imports WMS_STD_CONFIGURATION.WMS_STD_Configuration
Imports WMS_STD_Master

Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

#Region " Function Call "

#Region " Order "

#Region " Config Order "


    ''' <summary>
    ''' Description : Config Order Visible Field
    ''' </summary>
    ''' 
    ''' <remarks>
    ''' <para>Created Date: 05/07/2012</para>
    ''' </remarks>
    ''' 
    Private Sub Config_Order()
        ' ObjOrder only supplies the configuration table. It and the table are both set to Nothing
        ' in Finally on success and on error.
        Dim ObjOrder As New tb_Order
        Dim drConfig As DataRow
        Dim dtConfig As New DataTable
        Try

            ' Stamps the current time in 24-hour form every time configuration runs, so 2:05 in
            ' the afternoon shows as "14:05".
            Me.txtTime.Text = Date.Now.ToString("HH:mm")


            ' Each returned row names one field group to hide. Names that match no Case are
            ' ignored, and an empty table leaves every control as designed.
            dtConfig = ObjOrder.getFieldConfig()
            If dtConfig.Rows.Count > 0 Then

                For Each drConfig In dtConfig.Rows
                    ' Field_Name is trimmed before matching, so stored names with surrounding
                    ' blanks still match. A DBNull Field_Name cannot be converted to a string, and
                    ' that error goes to the Catch.
                    Select Case Trim(drConfig("Field_Name")).ToString
                        Case "USE_QtyPck"
                            txtQtyPck.Visible = False
                            lblQtyPck.Visible = False
                        Case "Ref_No1"
                            lblRef_No1.Visible = False
                            txtRef_No1.Visible = False
                        Case "Ref_No2"
                            lblRef_No2.Visible = False
                            txtRef_No2.Visible = False
                        Case "Ref_No3"
                            lblRef_No3.Visible = False
                            txtRef_No3.Visible = False
                        Case "Ref_No4"
                            lblRef_No4.Visible = False
                            txtRef_No4.Visible = False
                        Case "Ref_No5"
                            lblRef_No5.Visible = False
                            txtRef_No5.Visible = False
                        Case "Str1"
                            lblStr1.Visible = False
                            txtStr1.Visible = False
                            ' Hiding Str1 widens txtRef_No1 to 340 so it takes the freed space.
                            ' Str2 to Str4 do the same for their own Ref_No box, but Str5 and Str9
                            ' resize nothing.
                            txtRef_No1.Width = 340
                        Case "Str2"
                            lblStr2.Visible = False
                            txtStr2.Visible = False
                            txtRef_No2.Width = 340
                        Case "Str3"
                            lblStr3.Visible = False
                            txtStr3.Visible = False
                            txtRef_No3.Width = 340
                        Case "Str4"
                            lblStr4.Visible = False
                            txtStr4.Visible = False
                            txtRef_No4.Width = 340
                        Case "Str5"
                            lblStr5.Visible = False
                            txtStr5.Visible = False
                        Case "Str9"
                            lblStr9.Visible = False
                            txtStr9.Visible = False
                        Case "ASN_No"
                            lblASN_No.Visible = False
                            txtASN_No.Visible = False
                        Case "Invoice_No"
                            lblInvoice_No.Visible = False
                            txtInvoice_No.Visible = False
                        Case "Handling_Type"
                            lblType.Visible = False
                            cboType.Visible = False
                            ' Hiding the handling type combo widens txtComment to 369 to fill the
                            ' gap.
                            txtComment.Width = 369
                        Case "Lot_No"
                            txtLot_No.Visible = False
                            lblLot_No.Visible = False
                        Case "Control_Pallet"
                            ' Tab-page rows remove the page from its tab control instead of hiding
                            ' it. Nothing in this file adds a removed page back.
                            tbcOrder.TabPages.Remove(tbpPallet)
                        Case "Control_Asset"
                            tbcOrder.TabPages.Remove(tbpAsset)
                        Case "Control_Delivery"
                            tbcOrder.TabPages.Remove(tbpDelivery)
                        Case "Control_Image"
                            tbcOrder.TabPages.Remove(tbpImage)
                        Case "Control_ImportExport"
                            tabHeader.TabPages.Remove(tabImportExport)
                        Case "ApprovedBy_Name"
                            txtApprovede_By.Visible = False
                            lblApprovede_By.Visible = False
                        Case "Checker_Name"
                            txtChecker_Name.Visible = False
                            lblChecker_Name.Visible = False
                        Case "Supplier_Index"
                            lblSupplier_Index.Visible = False
                            txtSupplier_Id.Visible = False
                            btnSeachSupplier.Visible = False
                            txtSupplier_Name.Visible = False
                        Case "Department_Index"
                            lblDepartment.Visible = False
                            txtDepartment_Id.Visible = False
                            btnSeachDepartment.Visible = False
                            txtDepartment_Name.Visible = False

                        ' ReceiveType is matched but changes nothing on the form.
                        Case "ReceiveType"

                        Case "Control_PlanReceive"
                            lblPO_No_Head.Visible = False
                            cboPlanReceive.Visible = False
                            btnPopUp_PO.Visible = False
                            txtPlanReceive.Visible = False
                            btnPo_Item.Visible = False
                        Case "btnBarcode"
                            btnBarCode.Visible = False

                        Case "Consignee_Index"
                            lbConsignee.Visible = False
                            txtConsignee_ID.Visible = False
                            btnConsignee.Visible = False
                            txtConsignee_Name.Visible = False
                            ' Once the consignee controls are hidden, PnlNoConsignee is moved to
                            ' the fixed client position (1, 104).
                            PnlNoConsignee.Location = New Point(1, 104)
                    End Select
                Next 'Finish Process Next Record
             
            End If
           
        Catch ex As Exception
            ' The error goes back to the caller, so a failure partway through leaves the rows
            ' handled before it already applied.
            Throw ex
        Finally
            dtConfig = Nothing
            ObjOrder = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Reads the same configuration rows as Config_Order, but sets Enabled = False so the controls
    ''' stay on screen, greyed out. Tab pages are still removed, and the comment and consignee panel
    ''' layout still changes, while the Str rows resize nothing here.
    ''' </summary>
    Private Sub Config_Order_Enable()
        Dim ObjOrder As New tb_Order
        Dim drConfig As DataRow
        Dim dtConfig As New DataTable
        Try

            ' Same time stamp as Config_Order, so whichever configuration method runs last sets
            ' txtTime.
            Me.txtTime.Text = Date.Now.ToString("HH:mm")

            'Get Configuration
            dtConfig = ObjOrder.getFieldConfig()
            If dtConfig.Rows.Count > 0 Then

                For Each drConfig In dtConfig.Rows
                    ' Matching works as in Config_Order: the value is trimmed, and unknown names
                    ' are skipped.
                    Select Case Trim(drConfig("Field_Name")).ToString
                        Case "USE_QtyPck"
                            txtQtyPck.Enabled = False
                            lblQtyPck.Enabled = False
                        Case "Ref_No1"
                            lblRef_No1.Enabled = False
                            txtRef_No1.Enabled = False
                        Case "Ref_No2"
                            lblRef_No2.Enabled = False
                            txtRef_No2.Enabled = False
                        Case "Ref_No3"
                            lblRef_No3.Enabled = False
                            txtRef_No3.Enabled = False
                        Case "Ref_No4"
                            lblRef_No4.Enabled = False
                            txtRef_No4.Enabled = False
                        Case "Ref_No5"
                            lblRef_No5.Enabled = False
                            txtRef_No5.Enabled = False
                        Case "Str1"
                            lblStr1.Enabled = False
                            txtStr1.Enabled = False
                        Case "Str2"
                            lblStr2.Enabled = False
                            txtStr2.Enabled = False
                        Case "Str3"
                            lblStr3.Enabled = False
                            txtStr3.Enabled = False
                        Case "Str4"
                            lblStr4.Enabled = False
                            txtStr4.Enabled = False
                        Case "Str5"
                            lblStr5.Enabled = False
                            txtStr5.Enabled = False
                        Case "Str9"
                            lblStr9.Enabled = False
                            txtStr9.Enabled = False
                        Case "ASN_No"
                            lblASN_No.Enabled = False
                            txtASN_No.Enabled = False
                        Case "Invoice_No"
                            lblInvoice_No.Enabled = False
                            txtInvoice_No.Enabled = False
                        Case "Handling_Type"
                            lblType.Enabled = False
                            cboType.Enabled = False
                            ' txtComment is widened even though the handling type combo stays
                            ' visible in this mode.
                            txtComment.Width = 369
                        Case "Lot_No"
                            txtLot_No.Enabled = False
                            lblLot_No.Enabled = False
                        Case "Control_Pallet"
                            ' Tabs are removed rather than disabled, exactly as in Config_Order.
                            tbcOrder.TabPages.Remove(tbpPallet)
                        Case "Control_Asset"
                            tbcOrder.TabPages.Remove(tbpAsset)
                        Case "Control_Delivery"
                            tbcOrder.TabPages.Remove(tbpDelivery)
                        Case "Control_Image"
                            tbcOrder.TabPages.Remove(tbpImage)
                        Case "Control_ImportExport"
                            tabHeader.TabPages.Remove(tabImportExport)
                        Case "ApprovedBy_Name"
                            txtApprovede_By.Enabled = False
                            lblApprovede_By.Enabled = False
                        Case "Checker_Name"
                            txtChecker_Name.Enabled = False
                            lblChecker_Name.Enabled = False
                        Case "Supplier_Index"
                            lblSupplier_Index.Enabled = False
                            txtSupplier_Id.Enabled = False
                            btnSeachSupplier.Enabled = False
                            txtSupplier_Name.Enabled = False
                        Case "Department_Index"
                            lblDepartment.Enabled = False
                            txtDepartment_Id.Enabled = False
                            btnSeachDepartment.Enabled = False
                            txtDepartment_Name.Enabled = False
                        Case "ReceiveType"

                        Case "Control_PlanReceive"
                            lblPO_No_Head.Enabled = False
                            cboPlanReceive.Enabled = False
                            btnPopUp_PO.Enabled = False
                            txtPlanReceive.Enabled = False
                            btnPo_Item.Enabled = False
                        Case "btnBarcode"
                            btnBarCode.Enabled = False

                        Case "Consignee_Index"
                            lbConsignee.Enabled = False
                            txtConsignee_ID.Enabled = False
                            btnConsignee.Enabled = False
                            txtConsignee_Name.Enabled = False
                            ' The panel is moved even though the consignee controls remain
                            ' visible, only disabled.
                            PnlNoConsignee.Location = New Point(1, 104)
                    End Select
                Next 'Finish Process Next Record

            End If

        Catch ex As Exception
            ' Errors are passed back to the caller after the Finally block clears the locals.
            Throw ex
        Finally
            dtConfig = Nothing
            ObjOrder = Nothing
        End Try

    End Sub

#End Region

#End Region

#Region " OrderItem "

    ''' <summary>
    ''' Description : Hide Grid Columns
    ''' </summary>
    Private Sub Config_OrderItem()
        ' Hides order-item grid columns. Each configuration row's Controls_Name must equal a
        ' column name in grdOrderItem.
        Dim ObjOrderItem As New tb_OrderItem
        Dim drConfig As DataRow
        Dim dtConfig As New DataTable
        Try

            'Get Configuration
            dtConfig = ObjOrderItem.getFieldConfig()
            If dtConfig.Rows.Count > 0 Then
                For Each drConfig In dtConfig.Rows
                    ' If a name matches no column, the lookup fails, the loop stops, and columns
                    ' named by later rows stay visible.
                    grdOrderItem.Columns(drConfig("Controls_Name").ToString).Visible = False
                Next 'Finish Process Next Record
            End If

        Catch ex As Exception
            ' Unlike the other methods here, this one shows the error to the user and returns
            ' normally, so the caller carries on with the grid only partly configured.
            MessageBox.Show(ex.Message)
        Finally
            dtConfig = Nothing
            ObjOrderItem = Nothing
        End Try
    End Sub

#End Region

#Region " Search "

#Region "Search DocumentType"

    ''' <summary>
    ''' Description : Search DocumentType
    ''' </summary>
    ''' 
    ''' <remarks>
    ''' <para>Created Date: 05/07/2012</para>
    ''' </remarks>

    Private Sub getDocumentType(ByVal Process_Id As Integer)
        ' The ViewLIST operation object loads its result into its DataTable property, which is
        ' read straight after the query.
        Dim objListDocumentType As New ms_DocumentType(ms_DocumentType.enuOperation_Type.ViewLIST)
        Dim dtTable As New DataTable
        Try

            objListDocumentType.getDocumentType(Process_Id)
            dtTable = objListDocumentType.DataTable

            ' DisplayMember and ValueMember are set before DataSource, so the list shows
            ' Description with DocumentType_Index as SelectedValue as soon as it is bound.
            With cboDocumentType
                .DisplayMember = "Description"
                .ValueMember = "DocumentType_Index"
                .DataSource = dtTable
            End With

        Catch ex As Exception
            Throw ex
        Finally
            objListDocumentType = Nothing
            ' Only the local reference is cleared here. The combo keeps the table as its
            ' DataSource.
            dtTable = Nothing
        End Try
    End Sub

#End Region

#Region "Search Process Reference"

    ''' <summary>
    ''' Description : Get Reference Process
    ''' </summary>
    '''
    ''' <param name="Process_Id">Process_Id</param>
    '''
    ''' <remarks>
    ''' <para>Created Date: 05/07/2012</para>
    ''' </remarks>

    Private Sub getProcess_Ref(ByVal Process_Id As Integer)
        ' Loads the reference processes for Process_Id into cboPlanReceive, with Ref_Process_Id as
        ' SelectedValue.
        Dim objListProcess_Reference As New ms_DocumentType(ms_DocumentType.enuOperation_Type.ViewLIST)
        Dim dtTable As New DataTable
        Try

            objListProcess_Reference.getProcess_Reference(Process_Id)
            dtTable = objListProcess_Reference.DataTable

            With cboPlanReceive
                ' The display column follows the current language: Thai shows Description_th and
                ' English shows Description_en. Any other language leaves DisplayMember unchanged.
                Select Case W_Module.WV_Language.Current_Language
                    Case W_Module.enmLanguage.Thai
                        .DisplayMember = "Description_th"
                    Case W_Module.enmLanguage.English
                        .DisplayMember = "Description_en"
                End Select
                .ValueMember = "Ref_Process_Id"
                ' DataSource is assigned last, after both members are chosen.
                .DataSource = dtTable
            End With

        Catch ex As Exception
            Throw ex
        Finally
            objListProcess_Reference = Nothing
            ' The combo still holds the table. Setting the local to Nothing does not unbind it.
            dtTable = Nothing
        End Try
    End Sub

#End Region

#Region "Search ReportName"
    ''' <summary>
    ''' Description : Search ReportName
    ''' </summary>
    ''' 
    ''' <remarks>
    ''' <para>Created Date: 05/07/2012</para>
    ''' </remarks>
    Private Sub getReportName(ByVal Process_Id As Integer)
        ' Lists the printable reports for the process. Because ValueMember is Report_Name,
        ' cboPrint's SelectedValue gives the report name rather than the description.
        Dim ObjReportName As New config_Report
        Dim dtTable As New DataTable
        Try

            ObjReportName.GetListReportName(Process_Id)
            dtTable = ObjReportName.DataTable
            With cboPrint
                .DisplayMember = "Description"
                .ValueMember = "Report_Name"
                .DataSource = dtTable
            End With
        Catch ex As Exception
            Throw ex
        Finally
            ObjReportName = Nothing
            dtTable = Nothing
        End Try
    End Sub
#End Region

#Region "Search Contact"
    ''' <summary>
    ''' Description : Search CustomerContact
    ''' </summary>
    '''
    ''' <param name="Cuntomer_Index">Cuntomer_Index</param>
    '''
    ''' <remarks>
    ''' <para>Created Date: 05/07/2012</para>
    ''' </remarks>
    Private Sub getCustomerContact(ByVal Cuntomer_Index As String)
        ' Builds the contact-name choices for the customer whose index is passed in
        ' Cuntomer_Index.
        Dim ObjCustomer_Master As New ms_Customer(ms_Customer.enuOperation_Type.ViewLIST)
        Dim dtContactPerson As New DataTable
        Try

            ObjCustomer_Master.getCustomerContact(Cuntomer_Index)
            dtContactPerson = ObjCustomer_Master.DataTable

            ' Only the first row is read, and its three contact columns become the list items.
            ' The list is cleared first, so a customer with no contact row leaves the combo empty.
            cboContact_Name.Items.Clear()
            cboContact_Name.Text = ""
            If dtContactPerson.Rows.Count > 0 Then
                ' Each contact column is added only if it is not blank, and DBNull reads as ""
                ' here, so null columns are skipped too. For example, "A", "" and "C" give two
                ' items, A and C.
                If Not dtContactPerson.Rows(0)("Contact_Person").ToString = "" Then
                    cboContact_Name.Items.Add(dtContactPerson.Rows(0)("Contact_Person").ToString)
                End If
                If Not dtContactPerson.Rows(0)("Contact_Person2").ToString = "" Then
                    cboContact_Name.Items.Add(dtContactPerson.Rows(0)("Contact_Person2").ToString)
                End If
                If Not dtContactPerson.Rows(0)("Contact_Person3").ToString = "" Then
                    cboContact_Name.Items.Add(dtContactPerson.Rows(0)("Contact_Person3").ToString)
                End If
                ' The first name is selected only when at least one was added, so the combo never
                ' gets an out-of-range index.
                If cboContact_Name.Items.Count > 0 Then
                    cboContact_Name.SelectedIndex = 0
                End If
            End If

        Catch ex As Exception
            Throw ex
        Finally
            ObjCustomer_Master = Nothing
            dtContactPerson = Nothing
        End Try
    End Sub

#End Region

#Region "Serch Customer "
    ''' <summary>
    ''' Description : Search Cuntomer Detail
    ''' </summary>
    '''
    ''' <remarks>
    ''' <para>Created Date: 05/07/2012</para>
    ''' </remarks>
    Private Sub getCustomer()
        ' Refreshes the customer boxes from the index stored in _Customer_Index. A match writes
        ' the stored index back along with the Id and Name.
        Dim ObjListCustomer As New ms_Customer(ms_Customer.enuOperation_Type.ViewLIST)
        Dim dtCustomer As New DataTable
        Try

            ' The lookup uses the "Customer_Index" column as the key, with the current field value
            ' as the search value.
            ObjListCustomer.getPopup_Customer("Customer_Index", _Customer_Index.ToString)
            dtCustomer = ObjListCustomer.DataTable

            If dtCustomer.Rows.Count > 0 Then
                _Customer_Index = dtCustomer.Rows(0)("Customer_Index").ToString
                txtCustomer_Id.Text = dtCustomer.Rows(0)("Customer_Id").ToString
                txtCustomer_Name.Text = dtCustomer.Rows(0)("Customer_Name").ToString
            Else
                ' With no matching customer, the index and both text boxes are cleared together,
                ' so they never show a stale customer.
                _Customer_Index = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If

        Catch ex As Exception
            Throw ex
        Finally
            ObjListCustomer = Nothing
            dtCustomer = Nothing
        End Try
    End Sub

#End Region

#Region "Serch Supplier "

    ''' <summary>
    ''' Description : Search Supplier Detail
    ''' </summary>
    ''' 
    ''' <remarks>
    ''' <para>Created Date: 05/07/2012</para>
    ''' </remarks>
    Private Sub getSupplier()
        ' The supplier index lives in txtSupplier_Id.Tag. With nothing stored, the method returns
        ' and leaves the boxes untouched.
        If txtSupplier_Id.Tag Is Nothing Then Exit Sub

        Dim ObjListSupplier As New ms_Supplier(ms_Supplier.enuOperation_Type.ViewLIST)
        Dim dtSupplier As New DataTable
        Try

            ' Tag is turned into a string and used as the key for the Supplier_Index lookup.
            ObjListSupplier.getPopup_Supplier("Supplier_Index", txtSupplier_Id.Tag.ToString)
            dtSupplier = ObjListSupplier.DataTable

            If dtSupplier.Rows.Count > 0 Then
                txtSupplier_Id.Tag = dtSupplier.Rows(0)("Supplier_Index").ToString
                txtSupplier_Id.Text = dtSupplier.Rows(0)("Supplier_Id").ToString
                txtSupplier_Name.Text = dtSupplier.Rows(0)("Supplier_Name").ToString
            Else
                ' Tag becomes "" rather than Nothing here. A later call therefore runs the query
                ' with an empty index instead of leaving at the first check.
                txtSupplier_Id.Tag = ""
                txtSupplier_Id.Text = ""
                txtSupplier_Name.Text = ""
            End If

        Catch ex As Exception
            Throw ex
        Finally
            ObjListSupplier = Nothing
            dtSupplier = Nothing
        End Try
    End Sub

#End Region

#Region "Serch Department "

    ''' <summary>
    ''' Description : Search Department Detail
    ''' </summary>
    ''' 
    ''' <remarks>
    ''' <para>Created Date: 05/07/2012</para>
    ''' </remarks>
    Private Sub getDepartment()
        ' The department index is kept in txtDepartment_Id.Tag, in the same way as the supplier.
        ' With no Tag, nothing changes.
        If txtDepartment_Id.Tag Is Nothing Then Exit Sub

        Dim ObjListDepartment As New ms_Department(ms_Department.enuOperation_Type.ViewLIST)
        Dim dtDepartment As New DataTable
        Try

            ' The department lookup is keyed on Department_Index, using the value stored in the
            ' Tag.
            ObjListDepartment.getPopup_Department("Department_Index", txtDepartment_Id.Tag.ToString)
            dtDepartment = ObjListDepartment.DataTable

            If dtDepartment.Rows.Count > 0 Then
                txtDepartment_Id.Tag = dtDepartment.Rows(0)("Department_Index").ToString
                txtDepartment_Id.Text = dtDepartment.Rows(0)("Department_Id").ToString
                ' The department name comes from the Description column, not from a Name column.
                txtDepartment_Name.Text = dtDepartment.Rows(0)("Description").ToString
            Else
                ' When nothing matches, the Tag is set to "" and both boxes are cleared, as in
                ' getSupplier.
                txtDepartment_Id.Tag = ""
                txtDepartment_Id.Text = ""
                txtDepartment_Name.Text = ""
            End If


        Catch ex As Exception
            Throw ex
        Finally
            ObjListDepartment = Nothing
            dtDepartment = Nothing
        End Try
    End Sub

#End Region

#End Region

#End Region

End Class
