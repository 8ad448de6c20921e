' Manages two parts of the receiving form: the pictures attached to an order and the item rows
' loaded from a plan document. GetOrderImage fills the form-level table odtOrderImage and binds it
' to grdOrderImage. The add and remove buttons keep that table, the image folder and the database
' in step. btnOrder_Click reads the plan type chosen in cboPlanReceive and calls a loader that
' appends rows to grdOrderItem. The ASN loader also fills the header fields through GetASNHeader
' and then updates the ASN's receive status.
Imports WMS_STD_Master
Imports WMS_STD_Formula
Imports WMS_STD_INB_Receive_Datalayer
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads every image row stored for the given order into odtOrderImage, binds it to the grid
    ''' and previews the first row's file; no preview is set when the order has no images. Single
    ''' quotes in the index are doubled so the value stays inside the quoted literal. Errors go to
    ''' the caller.
    ''' </summary>
    Private Sub GetOrderImage(ByVal pstrOrder_Index As String)
        Dim _OrderImage As New tb_Order_Image
        With _OrderImage
            Try
                ' Only the grid columns defined on the form are shown; the table's other fields
                ' get no columns of their own.
                grdOrderImage.AutoGenerateColumns = False
                .GetAllDataTable(" WHERE Order_Index = '" & Replace(pstrOrder_Index, "'", "''") & "'")
                odtOrderImage = .GetDataTable
                grdOrderImage.DataSource = odtOrderImage
                If odtOrderImage.Rows.Count > 0 Then
                    imgPreview.ImageLocation = odtOrderImage.Rows(0).Item("Image_Path").ToString
                End If
            Catch ex As Exception
                Throw ex
            End Try

        End With
    End Sub

    ''' <summary>
    ''' Copies a chosen picture into the image folder under a new auto-numbered name, records it
    ''' against the current order and adds it to the bound table. Cancelling the dialog changes
    ''' nothing, and any error is shown as a message.
    ''' </summary>
    Private Sub btnAddPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPic.Click
        Try


            Dim _autoNumber As Sy_AutoNumber
            Dim str() As String
            Dim strOrder_Image_Index As String
            grdOrderImage.AutoGenerateColumns = False
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                imgPreview.ImageLocation = OpenFileDialog1.FileName
                _strLongFilePath = OpenFileDialog1.FileName
                _autoNumber = New Sy_AutoNumber
                strOrder_Image_Index = ""
                ' The new index is both the database key and the stored file's base name, so each
                ' picture gets its own file.
                strOrder_Image_Index = _autoNumber.getSys_Value("Order_Image_Index")
                Dim newrw As DataRow
                ' The extension is the text after the last dot. For example, "box.front.png" with
                ' a new index "17" gives "17.png".
                str = OpenFileDialog1.FileName.Split(".")
                _strFileName = strOrder_Image_Index & "." & str(str.Length - 1)
                ' The path is a plain concatenation with no separator added here, so
                ' _DEFAULT_ImagePath must already end with one.
                _strPathName = _DEFAULT_ImagePath & _strFileName

                If _strLongFilePath <> "" Then
                    ' Overwrite is on, so an existing file with the same generated name is
                    ' replaced.
                    System.IO.File.Copy(_strLongFilePath, _strPathName, True)
                End If
                InsertOrderImage(strOrder_Image_Index, _strPathName)
                ' The row goes into the bound table after the copy and the insert, so no row is
                ' shown if either throws.
                newrw = odtOrderImage.Rows.Add()
                newrw.Item("Order_Image_Index") = strOrder_Image_Index
                newrw.Item("Image_Path") = _strPathName
                With grdOrderImage
                    .DataSource = odtOrderImage
                End With
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Writes one image record. It links the record to the order in the form field _order_index,
    ''' not to a parameter, so that field must be set before a picture is added. The comment is
    ''' always empty.
    ''' </summary>
    Private Sub InsertOrderImage(ByVal pstrOrder_Image_Index As String, ByVal pstrPathName As String)
        Dim _OrderImage As New tb_Order_Image
        With _OrderImage
            Try
                .Order_Image_Index = pstrOrder_Image_Index
                .Order_Index = _order_index
                .Image_Path = pstrPathName
                .Comment = ""
                .InsertOrderImage()
            Catch ex As Exception
                Throw ex
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Removes the image in the current grid row from the database, the image folder, the preview
    ''' and the grid, in that order. If a step throws, the later steps do not run and the message is
    ''' shown.
    ''' </summary>
    Private Sub btnRemovePic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemovePic.Click
        Dim _Item_Image As New tb_Order_Image
        With _Item_Image
            Try
                If odtOrderImage.Rows.Count = 0 Then
                    Return
                End If
                ' A row whose index cell is empty is left untouched.
                If Not grdOrderImage.CurrentRow.Cells("Col_Order_Image_Index").Value = "" Then

                    .DeleteOrderImage(" WHERE Order_Image_Index = '" & Replace(CStr(grdOrderImage.CurrentRow.Cells("Col_Order_Image_Index").Value), "'", "''") & "'")
                    System.IO.File.Delete(grdOrderImage.CurrentRow.Cells("Col_Image_Path").Value)
                    imgPreview.ImageLocation = ""
                    ' The grid row is removed last, after both deletes have succeeded.
                    grdOrderImage.Rows.RemoveAt(grdOrderImage.CurrentRow.Index)

                End If
            Catch ex As Exception
                W_Language.W_MSG_Error(ex.Message)
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Rotates the displayed bitmap in memory by 270 degrees. The file on disk and the stored path
    ''' are not changed, so reloading the image shows it unrotated.
    ''' </summary>
    Private Sub btnRotatetion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRotatePic.Click
        Try
            If grdOrderImage.Rows.Count = 0 Then
                Return
            End If
            imgPreview.Image.RotateFlip(RotateFlipType.Rotate270FlipNone)
            imgPreview.Refresh()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdOrderImage_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdOrderImage.CellClick
        Try
            ' The column header row raises the event with index -1, and it has no image.
            If e.RowIndex <= -1 Then
                Return
            End If
            If grdOrderImage.Rows(e.RowIndex).Cells("Col_Image_Path").Value IsNot Nothing Then
                imgPreview.ImageLocation = grdOrderImage.Rows(e.RowIndex).Cells("Col_Image_Path").Value

            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Chooses a loader by the numeric plan type selected in cboPlanReceive. A value not listed
    ''' here does nothing. An empty plan box stops here, and because the loaders clear that box
    ''' after adding rows, a second click does not add the same rows again.
    ''' </summary>
    Private Sub btnOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPo_Item.Click
        Try
            If txtPlanReceive.Text = "" Then
                Return
            End If
            Select Case cboPlanReceive.SelectedValue
                Case 9
                    Call GetPOItem()
                Case 7
                    Call GetPACKINGItem()
                Case 16
                    Call GetASNItem()
                Case 103
                    Call GetShipmentItem()
            End Select


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Appends one grdOrderItem row per packing row for the plan in txtPlanReceive.Tag, keeping
    ''' rows already in the grid. The USE_PACKING_NEW_PRODUCTION flag chooses the query. The first
    ''' branch also copies dimensions, weight and volume. The second branch copies only identity,
    ''' dates, lot and quantity.
    ''' </summary>
    Sub GetPACKINGItem()
        Try
            If Not USE_PACKING_NEW_PRODUCTION Then
                Dim xPACKING As New ml_tb_Packing
                Dim xPACKINGTable As New DataTable
                Dim xPACKINGRow As DataRow
                Dim intRow As Integer
                ' Nothing loads unless a plan index is set, although the query itself uses the
                ' plan box's tag.
                If _DocumentPlan_Index = "" Then Exit Sub

                xPACKING.getView_Packing_Header(txtPlanReceive.Tag, "")

                xPACKINGTable = xPACKING.DataTable
                ' Message 300044 is shown when the query returns no rows, and the grid is left
                ' unchanged.
                If xPACKINGTable.Rows.Count < 1 Then W_Language.W_MSG_Information_ByIndex(300044)
                If xPACKINGTable.Rows.Count > 0 Then
                    With grdOrderItem

                        For Each xPACKINGRow In xPACKINGTable.Rows
                            intRow = grdOrderItem.Rows.Add

                            .Rows(intRow).Cells("col_Plan_Package").Tag = xPACKINGRow("Package_Index").ToString
                            .Rows(intRow).Cells("col_SKU_Id").Value = xPACKINGRow("Sku_Id").ToString
                            .Rows(intRow).Cells("ColumnPO_Item").Value = xPACKINGRow("Packing_Index").ToString
                            .Rows(intRow).Cells("col_PO_Number").Value = xPACKINGRow("Packing_No").ToString
                            .Rows(intRow).Cells("cbo_ItemStatus").Value = xPACKINGRow("ItemStatus_Index").ToString
                            ' CDate parses the stored text and the cell keeps it as day/month/year
                            ' text. An empty or unparseable date throws, and the error reaches
                            ' btnOrder_Click's message.
                            .Rows(intRow).Cells("col_mfg_Date").Value = CDate(xPACKINGRow("mfg_Date").ToString).ToString("dd/MM/yyyy")
                            .Rows(intRow).Cells("col_Exp_Date").Value = CDate(xPACKINGRow("Exp_Date").ToString).ToString("dd/MM/yyyy")
                            .Rows(intRow).Cells("ColumnPO_Item").Value = xPACKINGRow("Packing_Index").ToString
                            .Rows(intRow).Cells("col_Plot").Value = xPACKINGRow("Plot").ToString
                            If xPACKINGRow("VolumeX").ToString <> "" Then
                                .Rows(intRow).Cells("col_Width_PerPackage").Value = xPACKINGRow("VolumeX").ToString
                            End If
                            If xPACKINGRow("VolumeY").ToString <> "" Then
                                .Rows(intRow).Cells("col_Long_PerPackage").Value = xPACKINGRow("VolumeY").ToString
                            End If
                            If xPACKINGRow("VolumeZ").ToString <> "" Then
                                .Rows(intRow).Cells("col_Height_PerPackage").Value = xPACKINGRow("VolumeZ").ToString
                            End If
                            If xPACKINGRow("Volume").ToString <> "" AndAlso xPACKINGRow("VolumeX").ToString <> "" AndAlso xPACKINGRow("VolumeY").ToString <> "" AndAlso xPACKINGRow("VolumeZ").ToString <> "" Then
                                ' The three string dimensions are converted to numbers and
                                ' multiplied. For example, "2", "3" and "4" give 24. Volume must
                                ' be non-empty to get here, but its value is not used in this
                                ' product.
                                .Rows(intRow).Cells("col_Volume_PerPackage").Value = xPACKINGRow("VolumeX").ToString * xPACKINGRow("VolumeY").ToString * xPACKINGRow("VolumeZ").ToString
                            End If
                            If xPACKINGRow("Weight").ToString <> "" Then
                                .Rows(intRow).Cells("col_Weight_PerPackage").Value = xPACKINGRow("Weight").ToString
                            End If
                            .Rows(intRow).Cells("col_Qty").Value = xPACKINGRow("Qty_Product").ToString
                            .Rows(intRow).Cells("col_Qty_PerPackage").Value = 1
                            .Rows(intRow).Cells("col_Item_Qty").Value = xPACKINGRow("Qty_Product").ToString
                            .Rows(intRow).Cells("col_Volume").Value = xPACKINGRow("Volume").ToString
                            .Rows(intRow).Cells("col_Weight").Value = xPACKINGRow("Weight_Sum").ToString
                            ' The value 7 matches the branch in btnOrder_Click that called this
                            ' loader.
                            .Rows(intRow).Cells("col_Plan_Process").Value = 7
                            .Rows(intRow).Cells("col_DocumentPlan_Index").Value = xPACKINGRow("Packing_Index").ToString
                            .Rows(intRow).Cells("col_DocumentPlan_No").Value = xPACKINGRow("Packing_No").ToString
                            ' Packing rows are linked at document level only, so the item index is
                            ' left empty.
                            .Rows(intRow).Cells("col_DocumentPlanItem_Index").Value = ""
                            If xPACKINGRow("Package_Index").ToString <> "" Then
                                .Rows(intRow).Cells("cbo_Receive_Package").Value = xPACKINGRow("Package_Index").ToString
                            End If
                            ' This overwrites the Qty_Product value set earlier, so the cell ends
                            ' up holding the balance Qty_Bal.
                            grdOrderItem.Rows.Item(intRow).Cells("col_Qty").Value = xPACKINGRow("Qty_Bal").ToString
                            ' The box is cleared inside the loop, so it is empty after the first
                            ' row, and only when at least one row was found.
                            txtPlanReceive.Text = ""
                        Next
                    End With
                End If
            Else
                Dim xPACKING As New ml_tb_Packing
                Dim xPACKINGTable As New DataTable
                Dim xPACKINGRow As DataRow
                Dim intRow As Integer
                If _DocumentPlan_Index = "" Then Exit Sub

                ' The other view is queried with the same tag. Its rows are mapped below without
                ' dimension, weight or volume columns.
                xPACKING.getVIEW_Packing_Order(txtPlanReceive.Tag, "")

                xPACKINGTable = xPACKING.DataTable
                If xPACKINGTable.Rows.Count < 1 Then W_Language.W_MSG_Information_ByIndex(300044)
                If xPACKINGTable.Rows.Count > 0 Then
                    With grdOrderItem

                        For Each xPACKINGRow In xPACKINGTable.Rows
                            intRow = grdOrderItem.Rows.Add
                            .Rows(intRow).Cells("col_Plan_Package").Tag = xPACKINGRow("Package_Index").ToString
                            .Rows(intRow).Cells("col_SKU_Id").Value = xPACKINGRow("Sku_Id").ToString
                            .Rows(intRow).Cells("ColumnPO_Item").Value = xPACKINGRow("Packing_Index").ToString
                            .Rows(intRow).Cells("col_PO_Number").Value = xPACKINGRow("Packing_No").ToString
                            .Rows(intRow).Cells("cbo_ItemStatus").Value = xPACKINGRow("ItemStatus_Index").ToString
                            .Rows(intRow).Cells("col_mfg_Date").Value = CDate(xPACKINGRow("mfg_Date").ToString).ToString("dd/MM/yyyy")
                            .Rows(intRow).Cells("col_Exp_Date").Value = CDate(xPACKINGRow("Exp_Date").ToString).ToString("dd/MM/yyyy")
                            .Rows(intRow).Cells("ColumnPO_Item").Value = xPACKINGRow("Packing_Index").ToString
                            .Rows(intRow).Cells("col_Plot").Value = xPACKINGRow("Plot").ToString
                            .Rows(intRow).Cells("col_Qty").Value = xPACKINGRow("Qty_Product").ToString
                            .Rows(intRow).Cells("col_Qty_PerPackage").Value = 1
                            .Rows(intRow).Cells("col_Item_Qty").Value = xPACKINGRow("Qty_Product").ToString
                            .Rows(intRow).Cells("col_Plan_Process").Value = 7
                            .Rows(intRow).Cells("col_DocumentPlan_Index").Value = xPACKINGRow("Packing_Index").ToString
                            .Rows(intRow).Cells("col_DocumentPlan_No").Value = xPACKINGRow("Packing_No").ToString
                            .Rows(intRow).Cells("col_DocumentPlanItem_Index").Value = ""
                            ' Unlike the first branch, the package is assigned even when
                            ' Package_Index is empty.
                            .Rows(intRow).Cells("cbo_Receive_Package").Value = xPACKINGRow("Package_Index").ToString
                            txtPlanReceive.Text = ""
                        Next
                    End With
                End If
            End If

        Catch ex As Exception
            Throw ex
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Loads the open ASN lines for _DocumentPlan_No into grdOrderItem, fills the header from the
    ''' same ASN and then updates the ASN status to GR_Checked. The update runs only when at least
    ''' one line was added. When CheckGetASNReceive returns True, nothing is loaded.
    ''' </summary>
    Sub GetASNItem()
        Dim xASN As New ml_Receive_ASN
        Dim xASNTable As New DataTable
        Dim xASNRow As DataRow, intRow As Integer

        Try
            If xASN.CheckGetASNReceive(_DocumentPlan_No) = True Then Exit Sub
            xASN.getAdvanceShipNotice_No(_DocumentPlan_No)
            xASNTable = xASN.DataTable
            If xASNTable.Rows.Count > 0 Then
                ' The header is filled before any rows are added, using the plan index rather than
                ' the number used for the lines.
                GetASNHeader(_DocumentPlan_Index)
                For Each xASNRow In xASNTable.Rows
                    intRow = grdOrderItem.Rows.Add
                    With grdOrderItem.Rows(intRow)

                        ' ASN lines bring no dates here, so both production and expiry start as
                        ' today.
                        .Cells("col_mfg_Date").Value = Now.ToString("dd/MM/yyyy")
                        .Cells("col_Exp_Date").Value = Now.ToString("dd/MM/yyyy")
                        .Cells("col_SKU_Id").Value = xASNRow("Sku_Id").ToString
                        .Cells("col_SKU_Id").ReadOnly = True
                        .Cells("col_Plan_Process").Value = 16
                        .Cells("col_DocumentPlan_Index").Value = xASNRow("AdvanceShipNotice_Index").ToString
                        .Cells("col_DocumentPlan_No").Value = xASNRow("AdvanceShipNotice_No").ToString
                        .Cells("col_DocumentPlanItem_Index").Value = xASNRow("AdvanceShipNoticeItem_Index").ToString

                        .Cells("ColumnPO_Item").Value = xASNRow("AdvanceShipNotice_Index").ToString
                        .Cells("col_PO_Number").Value = xASNRow("AdvanceShipNotice_No").ToString
                        .Cells("col_Plan_Process").Value = 16
                        .Cells("col_Declaration_No").Value = xASNRow("str7").ToString
                        .Cells("col_Invoice").Value = xASNRow("str8").ToString
                        .Cells("col_Reference").Value = xASNRow("Ref_NO1").ToString
                        .Cells("col_Reference2").Value = xASNRow("Ref_NO2").ToString
                        .Cells("col_Coment").Value = xASNRow("Remark").ToString
                        .Cells("cbo_Receive_Package").Value = xASNRow("Package_Index").ToString
                        .Cells("col_Plan_Package").Tag = xASNRow("Package_Index").ToString
                        .Cells("col_Plan_Package").Value = xASNRow("Package_Des").ToString

                        .Cells("Col_location").Value = xASNRow("Location_Alias").ToString
                        .Cells("col_ItemPrice_PerPackage").Value = FormatNumber(xASNRow("UnitPrice"), 2)
                        .Cells("col_Plot").Value = xASNRow("Plot").ToString
                        ' Ref_No2 is the same field that fills col_Reference2, because DataRow
                        ' lookup falls back to a case-insensitive match. The HS code column
                        ' therefore repeats the second reference.
                        .Cells("col_HS_Code").Value = xASNRow("Ref_No2").ToString
                        .Cells("col_Pallet_No").Value = xASNRow("Pallet_No").ToString
                        .Cells("col_Seq").Value = xASNRow("Item_Seq")
                        ' The balance becomes both the item quantity and the plan quantity, and
                        ' the received quantity starts at 0.
                        .Cells("col_Item_Qty").Value = xASNRow("Qty_Bal")
                        .Cells("col_Qty").Value = 0
                        .Cells("col_Plan_Qty").Value = xASNRow("Qty_Bal")
                        .Cells("col_Qty_PerPackage").Value = 1

                        ' Per-package weight and volume are the balance divided by the balance
                        ' quantity. For example, a Weight_Bal of 120 with a Qty_Bal of 40 gives 3.0000.
                        .Cells("col_Weight_PerPackage").Value = FormatNumber(xASNRow("Weight_Bal") / xASNRow("Qty_Bal"), 4)
                        .Cells("col_Volume_PerPackage").Value = FormatNumber(xASNRow("Volume_Bal") / xASNRow("Qty_Bal"), 4)

                        .Cells("col_Weight").Value = FormatNumber(xASNRow("Weight_Bal"), 4)
                        .Cells("Col_Volume").Value = FormatNumber(xASNRow("Volume_Bal"), 4)
                        ' The line price is the unit price times the balance. For example, 2.50 ×
                        ' 40 gives 100.0000.
                        .Cells("col_ItemPrice").Value = FormatNumber(xASNRow("UnitPrice") * xASNRow("Qty_Bal"), 4)
                        .Cells("col_Net_Weight").Value = FormatNumber(xASNRow("Net_weight_Bal"), 4)


                    End With

                Next
                ' The status is written only after every line has been added, so an error partway
                ' through leaves the ASN status unchanged.
                xASN.UpdateStatusReceive(_DocumentPlan_No, WMS_STD_Master.invDocument_Status.GR_Checked)
            End If
        Catch ex As Exception
            Throw ex
        Finally
            xASN = Nothing
            xASNTable = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Copies one ASN header into the form's header controls. It looks up customer, contact and
    ''' department only when their indexes are present. When no header row matches, the controls are
    ''' left unchanged.
    ''' </summary>
    Sub GetASNHeader(ByVal pstrAdvanceShipNotice_Index As String)
        Dim xASN As ml_Receive_ASN, _cmd As String
        Dim xASNTable As DataTable, xASNRow As DataRow

        Try
            xASN = New ml_Receive_ASN
            ' The filter begins with AND, so the called method must add it to a WHERE clause of
            ' its own. Quotes are doubled.
            _cmd = " AND AdvanceShipNotice_Index = '" + Replace(pstrAdvanceShipNotice_Index, "'", "''") + "'"
            xASN.getVIEW_ASN_ReceivedHeader(_cmd)
            xASNTable = New DataTable
            xASNTable = xASN.DataTable
            If xASNTable.Rows.Count = 0 Then Exit Sub
            xASNRow = xASNTable.Rows(0)
            txtPlanReceive.Tag = xASNRow("AdvanceShipNotice_No").ToString
            txtPlanReceive.Text = xASNRow("AdvanceShipNotice_No").ToString
            _Customer_Index = xASNRow("Customer_Index").ToString
            If xASNRow("Customer_Index").ToString <> "" Then
                ' The customer index is stored in _Customer_Index first, because the contact
                ' lookup reads it.
                Call getCustomer()
            End If
            If xASNRow("Customer_Index").ToString <> "" Then
                Call getCustomerContact(_Customer_Index)
            End If
            txtDepartment_Id.Tag = xASNRow("Department_Index").ToString
            If xASNRow("Department_Index").ToString <> "" Then
                Call getDepartment()
            End If
            txtConsignee_ID.Tag = xASNRow("Customer_Shipping_Index").ToString
            txtConsignee_ID.Text = xASNRow("Customer_Shipping_ID").ToString
            txtConsignee_Name.Text = xASNRow("Company_Name").ToString
            txtChecker_Name.Text = xASNRow("Checker_Name").ToString
            ' The value 16 is the plan type that btnOrder_Click sends to GetASNItem.
            cboPlanReceive.SelectedValue = 16
            ' This drops the time of day.
            dtOrder.Value = Now.Date
            ' A missing or unparseable date leaves the picker unchanged. The date is set as a value: Mono's
            ' picker reads a Text only in its own display format.
            If IsDate(xASNRow("Departure_Date").ToString) Then

                dtpDeparture_Date.Value = CDate(xASNRow("Departure_Date").ToString).Date
            End If
            If IsDate(xASNRow("Arrival_Date").ToString) Then
                dtpArrival_Date.Value = CDate(xASNRow("Arrival_Date").ToString).Date
            End If

            cboDocumentType.Text = xASNRow("DocumentType_Desc").ToString
            ' When the description matches no list item, the first document type is used instead.
            If cboDocumentType.SelectedValue Is Nothing Then cboDocumentType.SelectedIndex = 0
            txtASN_No.Text = xASNRow("AdvanceShipNotice_No").ToString
            ' The plan box was set earlier in this method and is set again here to the same
            ' number.
            txtPlanReceive.Text = xASNRow("AdvanceShipNotice_No").ToString
            txtComment.Text = xASNRow("Comment").ToString
            txtRef_No1.Text = xASNRow("Str1").ToString
            txtRef_No2.Text = xASNRow("Str2").ToString
            txtRef_No3.Text = xASNRow("Str3").ToString
            txtRef_No4.Text = xASNRow("Str4").ToString
            txtRef_No5.Text = xASNRow("Str5").ToString
            txtStr5.Text = xASNRow("Str6").ToString
            txtLot_No.Text = xASNRow("Str9").ToString
            txtFlight_No.Text = xASNRow("Flight_No").ToString
            txtTransport_by.Text = xASNRow("Transport_by").ToString
            txtOrigin_Port.Text = xASNRow("Origin_Port_Id").ToString
            txtDestination_Port.Text = xASNRow("Destination_Port_Id").ToString
            txtOrigin_Country.Text = xASNRow("Origin_Country_Id").ToString
            txtDestination_Country.Text = xASNRow("Destination_Country_Id").ToString
            txtTerminal.Text = xASNRow("Terminal_Id").ToString
            ' The column really is named Vassel_Name.
            txtVessel_Name.Text = xASNRow("Vassel_Name").ToString
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
