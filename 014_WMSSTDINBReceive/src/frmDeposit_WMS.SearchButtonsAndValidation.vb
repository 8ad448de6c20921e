' Holds the deposit form's button handlers and its two validation routines. Each lookup button
' opens a modal popup, then copies the chosen code into a text box's Text and its key into that
' box's Tag. The barcode and consignee buttons first need a customer to be selected. The barcode
' button appends the scanned items to the order grid and then recomputes the totals.
' SetValidate_DataGridColumn checks the order grid against a rules table. SetValidate_Control
' either restyles the labels of configured header fields or checks that those fields are filled.
' Both stop at the first failure.
Imports WMS_STD_INB_Receive_Datalayer
Imports WMS_STD_Master
Imports WMS_STD_Formula
Imports WMS_STD_CONFIGURATION
Imports WMS_STD_INB_Report
Imports WMS_STD_INB_Barcode
Partial Public Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

    Private Sub btnDelete_TruckIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete_TruckIn.Click
        Try
            ' With no rows there is no current row to read, so the handler leaves before touching
            ' CurrentRow.
            If grdOrderTruckIn.RowCount <= 0 Then Exit Sub

            Dim i As Integer = grdOrderTruckIn.CurrentRow.Index
            Dim dao As tb_OrderTruckIn

            ' Message 100004 is the confirmation prompt. Answering anything but Yes leaves the
            ' record untouched.
            If W_Language.W_MSG_Confirm_ByIndex(100004) = Windows.Forms.DialogResult.Yes Then
                ' The first object only carries the key of the selected row. The second
                ' constructor call receives it and builds the Delete operation that SaveData
                ' carries out.
                dao = New tb_OrderTruckIn(tb_OrderTruckIn.enuOperation_Type.Delete)
                dao.OrderTruckIn_Index = grdOrderTruckIn.CurrentRow.Cells("ColOrderTruckIn_Index").Value.ToString
                dao = New tb_OrderTruckIn(tb_OrderTruckIn.enuOperation_Type.Delete, dao)
                dao.SaveData()

                ' Reloads the truck-in rows for the current order, so the deleted record
                ' disappears from the grid.
                getOrderTruckInDetail(_order_index)

                Exit Sub
            Else
                Exit Sub
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Terminal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Terminal.Click
        Try
            Dim frm As New frmTerminal_Popup
            ' The popup's properties are read after ShowDialog returns, whatever the dialog result
            ' was.
            frm.ShowDialog()

            ' The pattern is Text for what the user sees and Tag for the key. Other code that
            ' reads the terminal should take the key from Tag.
            txtTerminal.Text = frm.TerminalName
            txtTerminal.Tag = frm.TerminalIndex
            frm.Close()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#Region " Search Button maintenance "

    Private Sub btnSearch_Origin_Port_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Origin_Port.Click
        Try
            Dim frm As New frmPort_Popup
            ' The same popup type serves both origin and destination ports. Only the target text
            ' box differs.
            frm.ShowDialog()

            ' The port id is shown and the port index is kept in Tag, in the same way as the
            ' terminal lookup.
            txtOrigin_Port.Text = frm.PortId
            txtOrigin_Port.Tag = frm.PortIndex
            frm.Close()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Destination_Port_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Destination_Port.Click
        Try
            Dim frm As New frmPort_Popup
            ' This mirrors the origin-port handler but fills the destination fields.
            frm.ShowDialog()

            txtDestination_Port.Text = frm.PortId
            txtDestination_Port.Tag = frm.PortIndex
            frm.Close()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Origin_Country_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Origin_Country.Click
        Try
            Dim frm As New frmCountry_Popup
            ' The shared country popup fills the origin country fields here: the id goes to Text
            ' and the index to Tag.
            frm.ShowDialog()

            txtOrigin_Country.Text = frm.CountryId
            txtOrigin_Country.Tag = frm.CountryIndex
            frm.Close()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Destination_Country_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Destination_Country.Click
        Try
            Dim frm As New frmCountry_Popup
            ' This uses the same country popup, but the result goes to the destination country
            ' fields.
            frm.ShowDialog()

            txtDestination_Country.Text = frm.CountryId
            txtDestination_Country.Tag = frm.CountryIndex
            frm.Close()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Answers whether the USE_PRODUCT_CUSTOMER setting is switched on. The extra filter limits the
    ''' lookup to rows whose Config_Value is 1, so any returned row means true and no row means
    ''' false.
    ''' </summary>
    Private Function USE_PRODUCT_CUSTOMER() As Boolean
        Dim objCN As New WMS_STD_Formula.config_CustomSetting
        Dim dt As New DataTable
        Dim i As Integer
        Try
            objCN.GetConfig_Value("USE_PRODUCT_CUSTOMER", " AND Config_Value = 1 ")
            dt = objCN.DataTable
            i = 0
            If dt.Rows.Count > 0 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            ' A configuration read failure goes back to the caller instead of being shown here.
            Throw ex
        Finally
            dt = Nothing
            objCN = Nothing
        End Try
    End Function
    Private Sub btnBarCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBarCode.Click
        Try
            ' Items must belong to a customer only when the product-customer setting is on. In
            ' that case message 8 is shown and the dialog is never opened until a customer is
            ' chosen.
            If USE_PRODUCT_CUSTOMER() Then
                If _Customer_Index = "" Then
                    W_Language.W_MSG_Information_ByIndex(8)
                    Exit Sub
                End If
            End If

            Dim frm As New frmOrderBarcode
            ' The barcode dialog receives the customer so it can work within that customer's
            ' products.
            frm.Customer_Index = _Customer_Index
            frm.ShowDialog()
            Dim dt As DataTable = frm.DataTable
            frm.Dispose()

            ' A Nothing table means the dialog produced no items, so the grid stays as it was.
            If dt Is Nothing Then Exit Sub

            Dim intRow As Integer = grdOrderItem.Rows.Count - 1

            For Each dr As DataRow In dt.Rows
                With grdOrderItem
                    ' Count - 2 assumes the grid keeps a trailing new-entry row. For example, with
                    ' 3 rows before Add there are 4 after, and index 2 is the row just added.
                    grdOrderItem.Rows.Add()
                    grdOrderItem.Rows(grdOrderItem.Rows.Count - 2).Cells("col_Qty").Value = dr("Qty").ToString
                    grdOrderItem.Rows(grdOrderItem.Rows.Count - 2).Cells("col_Plot").Value = dr("Plot").ToString
                    ' Status from the scan goes straight into the item-status combo cell, so it
                    ' must match one of that column's values.
                    grdOrderItem.Rows(grdOrderItem.Rows.Count - 2).Cells("cbo_ItemStatus").Value = dr("Status").ToString
                    grdOrderItem.Rows(grdOrderItem.Rows.Count - 2).Cells("col_SKU_Id").Value = dr("Sku_Id").ToString
                    grdOrderItem.Update()
                End With
            Next

            ' Totals are recomputed once, after all scanned rows have been appended.
            Me.Get_SumData()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnConsignee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsignee.Click
        Try
            ' A consignee list depends on the customer, so message 8 is shown and nothing opens
            ' until a customer has been selected.
            If _Customer_Index = "" Or _Customer_Index Is Nothing Then
                W_Language.W_MSG_Information_ByIndex(8)
                Exit Sub
            End If

            Dim frm As New frmConsignee_Popup
            frm.Customer_Index = _Customer_Index
            frm.ShowDialog()
            Dim Consignee_Index As String = ""
            Consignee_Index = frm.Consignee_Index

            ' An empty index means nothing was picked. The existing consignee fields are then left
            ' as they were.
            If Not Consignee_Index = "" Then

                ' The key is kept in the Tag of the ID box. The visible ID and name go into the
                ' two text boxes.
                txtConsignee_ID.Tag = Consignee_Index
                txtConsignee_Name.Text = frm.Consignee_Name
                txtConsignee_ID.Text = frm.Consignee_ID

            End If

            frm.Close()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region

#Region " SetValidate "
    ''' <summary>
    ''' Checks every data row of the grid against each rule flagged IsRequired = 1. A rule's
    ''' Description holds a value the named column must not equal. The first match shows that rule's
    ''' message and returns False. The result is True when no rule is required or no cell matches.
    ''' </summary>
    Public Function SetValidate_DataGridColumn(ByVal podtValidate As DataTable, ByVal pGridName As DataGridView) As Boolean
        Dim dtr() As DataRow
        Dim strColumnName As String = ""
        Dim intRow As Integer
        Dim Result As Boolean
        Dim dr As DataRow
        Dim strValue As String
        Dim l_value As Double

        Try
            dtr = podtValidate.Select("IsRequired = 1 ")
            If dtr.Length = 0 Then Return True

            ' The loop stops at Count - 2, which leaves out the last row (the grid's new-entry
            ' row).
            For intRow = 0 To pGridName.Rows.Count - 2
                For Each dr In dtr
                    strColumnName = dr.Item("Column_Name").ToString
                    strValue = dr.Item("Description").ToString
                    ' A numeric Description is compared as a number and any other Description as
                    ' text. For example, Description "0" rejects a cell holding 0 or 0.00, which a
                    ' text comparison would not.
                    Result = IsNumeric(strValue)

                    If Result = False Then
                        If pGridName.Rows(intRow).Cells(strColumnName).Value = strValue Then
                            ' Only Thai and English are handled. Under any other language the
                            ' match shows nothing and checking goes on, so that row can still
                            ' pass.
                            Select Case WV_Language.Current_Language
                                Case WMS_STD_Formula.W_Module.enmLanguage.Thai
                                    W_Language.W_MSG_Information(dr.Item("Msg_Th").ToString)
                                    Return False
                                Case WMS_STD_Formula.W_Module.enmLanguage.English
                                    W_Language.W_MSG_Information(dr.Item("Msg_En").ToString)
                                    Return False
                            End Select
                        End If
                    ElseIf Result = True Then
                        ' The cell value is converted to Double here. A cell that cannot be
                        ' converted raises an exception, which is rethrown to the caller.
                        l_value = pGridName.Rows(intRow).Cells(strColumnName).Value

                        If l_value = strValue Then

                            Select Case WV_Language.Current_Language
                                Case WMS_STD_Formula.W_Module.enmLanguage.Thai
                                    W_Language.W_MSG_Information(dr.Item("Msg_Th").ToString)
                                    Return False
                                Case WMS_STD_Formula.W_Module.enmLanguage.English
                                    W_Language.W_MSG_Information(dr.Item("Msg_En").ToString)
                                    Return False
                            End Select
                        End If

                    End If
                Next
            Next
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Applies one action to every field named in the table. SetFont gives the field's label the
    ''' font of lblOrder_No. SetValidate requires the field's input to be non-empty and returns
    ''' False at the first empty one. A Nothing table leaves the function with its default value,
    ''' False.
    ''' </summary>
    Public Function SetValidate_Control(ByVal podtValidate As DataTable, ByVal pstrTypeCheck As String) As Boolean
        Try
            If podtValidate Is Nothing Then Exit Function
            Dim intRow As Integer
            Dim strfield As String
            Dim strTypeCheck As String

            For intRow = 0 To podtValidate.Rows.Count - 1

                ' The check type comes from the parameter and is the same on every pass. An
                ' unrecognised type matches no case, so the loop does nothing and the result is
                ' True.
                strTypeCheck = pstrTypeCheck

                Select Case strTypeCheck

                    Case "SetFont"

                        strfield = podtValidate.Rows(intRow).Item("Field_Name").ToString

                        If strfield = "USE_QtyPck" Then
                            ' Copying lblOrder_No's font makes configured fields look like that
                            ' label, which marks them for the user.
                            Me.lblQtyPck.Font = Me.lblOrder_No.Font
                        ElseIf strfield = "Ref_No1" Then
                            Me.lblRef_No1.Font = Me.lblOrder_No.Font
                        ElseIf strfield = "Ref_No2" Then
                            Me.lblRef_No2.Font = Me.lblOrder_No.Font
                        ElseIf strfield = "Ref_No3" Then
                            Me.lblRef_No3.Font = Me.lblOrder_No.Font
                        ElseIf strfield = "Ref_No4" Then
                            Me.lblRef_No4.Font = Me.lblOrder_No.Font
                        ElseIf strfield = "Ref_No5" Then
                            Me.lblRef_No5.Font = Me.lblOrder_No.Font
                        ElseIf strfield = "Str1" Then
                            Me.lblStr1.Font = Me.lblOrder_No.Font
                        ElseIf strfield = "Str2" Then
                            Me.lblStr2.Font = Me.lblOrder_No.Font
                        ElseIf strfield = "Str3" Then
                            Me.lblStr3.Font = Me.lblOrder_No.Font
                        ElseIf strfield = "Str4" Then
                            Me.lblStr4.Font = Me.lblOrder_No.Font
                        ElseIf strfield = "Str5" Then
                            Me.lblStr5.Font = Me.lblOrder_No.Font
                        ElseIf strfield = "ASN_No" Then
                            Me.lblASN_No.Font = Me.lblOrder_No.Font
                        ElseIf strfield = "Invoice_No" Then
                            Me.lblInvoice_No.Font = Me.lblOrder_No.Font
                        ElseIf strfield = "Handling_Type" Then
                            Me.lblType.Font = Me.lblOrder_No.Font
                        ElseIf strfield = "ApprovedBy_Name" Then
                            Me.lblApprovede_By.Font = Me.lblOrder_No.Font
                        ElseIf strfield = "Checker_Name" Then
                            Me.lblChecker_Name.Font = Me.lblOrder_No.Font
                        ElseIf strfield = "Supplier_Index" Then
                            Me.lblSupplier_Index.Font = Me.lblOrder_No.Font
                        ElseIf strfield = "Department_Index" Then
                            Me.lblDepartment.Font = Me.lblOrder_No.Font
                        ElseIf strfield = "ReceiveType" Then
                        ElseIf strfield = "Control_PlanReceive" Then
                        ElseIf strfield = "btnBarcode" Then
                        ElseIf strfield = "Consignee_Index" Then
                            ' The consignee label is named lbConsignee, unlike the lbl prefix used
                            ' by the others.
                            Me.lbConsignee.Font = Me.lblOrder_No.Font
                        End If

                    Case "SetValidate"

                        Dim strControlName As String = podtValidate.Rows(intRow).Item("Field_Name").ToString

                        If strControlName = "USE_QtyPck" Then
                            If txtQtyPck.Text = "" Then
                                ' The message is a fixed prefix joined to the label's current
                                ' caption, so it follows whatever text the label shows.
                                W_Language.W_MSG_Information("กรุณาป้อน " & lblQtyPck.Text)
                                Return False
                            End If
                        ElseIf strControlName = "Ref_No1" Then
                            If txtRef_No1.Text = "" Then
                                W_Language.W_MSG_Information("กรุณาป้อน " & lblRef_No1.Text)
                                Return False
                            End If
                        ElseIf strControlName = "Ref_No2" Then
                            If txtRef_No2.Text = "" Then
                                W_Language.W_MSG_Information("กรุณาป้อน " & lblRef_No2.Text)
                                ' Exit Function returns the Boolean default, False, so this branch
                                ' has the same result as the others.
                                Exit Function
                            End If
                        ElseIf strControlName = "Ref_No3" Then
                            If txtRef_No3.Text = "" Then
                                W_Language.W_MSG_Information("กรุณาป้อน " & lblRef_No3.Text)
                                Return False
                            End If
                        ElseIf strControlName = "Ref_No4" Then
                            If txtRef_No4.Text = "" Then
                                W_Language.W_MSG_Information("กรุณาป้อน " & lblRef_No4.Text)
                                Return False
                            End If
                        ElseIf strControlName = "Ref_No5" Then
                            If txtRef_No5.Text = "" Then
                                W_Language.W_MSG_Information("กรุณาป้อน " & lblRef_No5.Text)
                                Return False
                            End If
                        ElseIf strControlName = "Str1" Then
                            If txtStr1.Text = "" Then
                                W_Language.W_MSG_Information("กรุณาป้อน " & lblStr1.Text)
                                Return False
                            End If
                        ElseIf strControlName = "Str2" Then
                            If txtStr2.Text = "" Then
                                W_Language.W_MSG_Information("กรุณาป้อน " & lblStr2.Text)
                                Return False
                            End If
                        ElseIf strControlName = "Str3" Then
                            If txtStr3.Text = "" Then
                                W_Language.W_MSG_Information("กรุณาป้อน " & lblStr3.Text)
                                Return False
                            End If
                        ElseIf strControlName = "Str4" Then
                            If txtStr4.Text = "" Then
                                W_Language.W_MSG_Information("กรุณาป้อน " & lblStr4.Text)
                                Return False
                            End If
                        ElseIf strControlName = "Str5" Then
                            If txtStr5.Text = "" Then
                                W_Language.W_MSG_Information("กรุณาป้อน " & lblStr5.Text)
                                Return False
                            End If

                        ElseIf strControlName = "ASN_No" Then
                            If txtASN_No.Text = "" Then
                                W_Language.W_MSG_Information("กรุณาป้อน " & lblASN_No.Text)
                                Return False
                            End If
                        ElseIf strControlName = "Invoice_No" Then
                            If txtInvoice_No.Text = "" Then
                                W_Language.W_MSG_Information("กรุณาป้อน " & lblInvoice_No.Text)
                                Return False
                            End If
                        ElseIf strControlName = "Handling_Type" Then
                            ' Handling type is checked on the combo box's displayed text, not on a
                            ' selected value.
                            If cboType.Text = "" Then
                                W_Language.W_MSG_Information("กรุณาป้อน " & lblType.Text)
                                Return False
                            End If
                        ElseIf strControlName = "ApprovedBy_Name" Then
                            If txtApprovede_By.Text = "" Then
                                W_Language.W_MSG_Information("กรุณาป้อน " & lblApprovede_By.Text)
                                Return False
                            End If
                        ElseIf strControlName = "Checker_Name" Then
                            If txtChecker_Name.Text = "" Then
                                W_Language.W_MSG_Information("กรุณาป้อน " & lblChecker_Name.Text)
                                Return False
                            End If
                        ElseIf strControlName = "Supplier_Index" Then
                            ' Supplier and department are checked on their visible ID boxes.
                            If txtSupplier_Id.Text = "" Then
                                W_Language.W_MSG_Information("กรุณาป้อน " & lblSupplier_Index.Text)
                                Return False
                            End If
                        ElseIf strControlName = "Department_Index" Then
                            If txtDepartment_Id.Text = "" Then
                                W_Language.W_MSG_Information("กรุณาป้อน " & lblDepartment.Text)
                                Return False
                            End If
                        ElseIf strControlName = "ReceiveType" Then
                        ElseIf strControlName = "Control_PlanReceive" Then
                        ElseIf strControlName = "btnBarcode" Then
                        ElseIf strControlName = "Consignee_Index" Then
                            ' Consignee is checked on the visible ID box that the consignee popup
                            ' fills.
                            If txtConsignee_ID.Text = "" Then
                                W_Language.W_MSG_Information("กรุณาป้อน " & lbConsignee.Text)
                                Return False
                            End If
                        End If

                End Select


            Next

            Return True

        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

#Region " Arrange Image preview "
    ''' <summary>
    ''' Switches the preview between a stretched view and a scrollable view at the image's own size.
    ''' </summary>
    Private Sub btn_swap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Resetting to 627 x 264 before each switch gives the stretched mode a fixed frame.
            ' AutoSize then resizes the box to the image anyway.
            imgPreview.Size = New System.Drawing.Size(627, 264)

            If imgPreview.SizeMode = PictureBoxSizeMode.AutoSize Then
                ' A stretched image fits the frame, so scrolling is turned off. In AutoSize mode
                ' the panel scrolls so larger images can be panned.
                Panel1.AutoScroll = False
                imgPreview.SizeMode = PictureBoxSizeMode.StretchImage

            ElseIf imgPreview.SizeMode = PictureBoxSizeMode.StretchImage Then
                Panel1.AutoScroll = True
                ' Any SizeMode other than these two is left unchanged, and then only the size
                ' reset above takes effect.
                imgPreview.SizeMode = PictureBoxSizeMode.AutoSize
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region

End Class
