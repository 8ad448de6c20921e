' Adds invoice item rows to the grid's bound DataTable, fills the charge entry fields from a
' chosen service charge group, keeps a row-count label current, and starts the save.
' AddNewRowDataSource makes sure the extra columns exist on both tables, copies and formats each
' source row with a running Item_Seq, then recalculates the net total once at the end.
' btnSave_Click checks the header fields and the document number, then calls EnableCal(False) and
' hands the work to BackgroundWorker1. The form stays in its busy state until EnableCal is called
' with True.
Imports WMS_STD_Formula
Imports WMS_STD_Master
Imports WMS_STD_Master.W_Language

Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form

#Region "Private data members"
#End Region

#Region "Databound to datatable"

    ''' <summary>
    ''' Copies each row of pdtData into the DataTable behind grdInvoiceItem. Missing values are
    ''' filled with defaults and numbers are stored as formatted text. Item_Seq continues on from
    ''' the grid's current row count.
    ''' </summary>
    Private Sub AddNewRowDataSource(ByVal pdtData As DataTable)
        Try


            ' Adding these columns to the source table lets the reads below return DBNull, and so
            ' empty text, instead of throwing when a caller's table lacks them.
            If Not pdtData.Columns.Contains("DocumentPlan_Index") Then
                pdtData.Columns.Add("DocumentPlan_Index", GetType(String))
            End If

            If Not pdtData.Columns.Contains("DocumentPlan_No") Then
                pdtData.Columns.Add("DocumentPlan_No", GetType(String))
            End If

            If Not pdtData.Columns.Contains("DocumentPlan_Date") Then
                pdtData.Columns.Add("DocumentPlan_Date", GetType(Date))
            End If

            If Not pdtData.Columns.Contains("Process_Id") Then
                pdtData.Columns.Add("Process_Id", GetType(Integer))
            End If

            If Not pdtData.Columns.Contains("HandlingType_Index") Then
                pdtData.Columns.Add("HandlingType_Index", GetType(String))
            End If

            If Not pdtData.Columns.Contains("HandlingType_Desc") Then
                pdtData.Columns.Add("HandlingType_Desc", GetType(String))
            End If

            If Not pdtData Is Nothing Then
                Dim vintItem_Seq As Integer = 0
                Dim vdtRow As DataRow
                Dim vDt As DataTable
                ' Numbering continues from the rows already shown. With 3 grid rows and 2 source
                ' rows, the new rows get Item_Seq 4 and 5.
                vintItem_Seq = grdInvoiceItem.Rows.Count
                For i As Integer = 0 To pdtData.Rows.Count - 1
                    vDt = New DataTable
                    ' Pending changes are committed before and after each add, so the new rows end
                    ' up Unchanged rather than Added. The NewRow flag set below is what marks them
                    ' as new.
                    CType(grdInvoiceItem.DataSource, DataTable).AcceptChanges()

                    vDt = CType(grdInvoiceItem.DataSource, DataTable)

                    ' The bound table gets the same extra columns plus the Sku fields. Every other
                    ' column assigned below, such as Memo_Index or Str1, must already exist on it
                    ' or the assignment throws.
                    If Not vDt.Columns.Contains("DocumentPlan_Index") Then
                        vDt.Columns.Add("DocumentPlan_Index", GetType(String))
                    End If

                    If Not vDt.Columns.Contains("DocumentPlan_No") Then
                        vDt.Columns.Add("DocumentPlan_No", GetType(String))
                    End If

                    If Not vDt.Columns.Contains("DocumentPlan_Date") Then
                        vDt.Columns.Add("DocumentPlan_Date", GetType(Date))
                    End If

                    If Not vDt.Columns.Contains("HandlingType_Index") Then
                        vDt.Columns.Add("HandlingType_Index", GetType(String))
                    End If

                    If Not vDt.Columns.Contains("HandlingType_Desc") Then
                        vDt.Columns.Add("HandlingType_Desc", GetType(String))
                    End If

                    If Not vDt.Columns.Contains("Sku_Id") Then
                        vDt.Columns.Add("Sku_Id", GetType(String))
                    End If
                    If Not vDt.Columns.Contains("Sku_Index") Then
                        vDt.Columns.Add("Sku_Index", GetType(String))
                    End If

                    vdtRow = vDt.NewRow
                    vdtRow("DocumentPlan_Index") = pdtData.Rows(i)("DocumentPlan_Index").ToString
                    vdtRow("DocumentPlan_No") = pdtData.Rows(i)("DocumentPlan_No").ToString
                    ' IIf evaluates both branches. When the plan date is not a date, the invoice
                    ' date is formatted as yyyy/MM/dd and converted back, which keeps only the
                    ' day.
                    vdtRow("DocumentPlan_Date") = IIf(IsDate(pdtData.Rows(i)("DocumentPlan_Date")) = True, pdtData.Rows(i)("DocumentPlan_Date"), CDate(dtpInvoice_Date.Value.ToString("yyyy/MM/dd")))
                    ' A Process_Id that is not numeric, including DBNull, falls back to 22.
                    vdtRow("Process_Id") = IIf(IsNumeric((pdtData.Rows(i)("Process_Id"))) = True, pdtData.Rows(i)("Process_Id").ToString, 22)

                    vdtRow("Memo_Item_Index") = pdtData.Rows(i)("Memo_Item_Index").ToString
                    vdtRow("Memo_Index") = pdtData.Rows(i)("Memo_Index").ToString
                    vdtRow("Memo_Id") = pdtData.Rows(i)("Memo_Id").ToString
                    If IsDate(pdtData.Rows(i)("Memo_Date")) = True Then
                        ' Memo_Date is written as dd/MM/yyyy text. When the source value is not a
                        ' date, the column is left unset.
                        vdtRow("Memo_Date") = CDate(pdtData.Rows(i)("Memo_Date")).ToString("dd/MM/yyyy")
                    End If
                    vdtRow("Type") = pdtData.Rows(i)("Type").ToString
                    vdtRow("Type_Id") = pdtData.Rows(i)("Type_Id").ToString
                    vdtRow("Type_Index") = pdtData.Rows(i)("Type_Index").ToString
                    vdtRow("Type_Desc") = pdtData.Rows(i)("Type_Desc").ToString

                    ' Only rows of type SKU_INDEX carry their Type_Id and Type_Index over as the
                    ' SKU. Other types get empty SKU fields.
                    If pdtData.Rows(i)("Type").ToString = "SKU_INDEX" Then
                        vdtRow("Sku_Id") = pdtData.Rows(i)("Type_Id").ToString
                        vdtRow("Sku_Index") = pdtData.Rows(i)("Type_Index").ToString
                    Else
                        vdtRow("Sku_Id") = ""
                        vdtRow("Sku_Index") = ""
                    End If

                    vdtRow("Container_desc") = pdtData.Rows(i)("Container_desc").ToString
                    vdtRow("VehicleType_desc") = pdtData.Rows(i)("VehicleType_desc").ToString

                    vdtRow("DocumentRef") = pdtData.Rows(i)("DocumentRef").ToString

                    vdtRow("Container_Index") = pdtData.Rows(i)("Container_Index").ToString
                    vdtRow("VehicleType_Index") = pdtData.Rows(i)("VehicleType_Index").ToString

                    vdtRow("Servicecharge_Index") = pdtData.Rows(i)("ServiceCharge_Index").ToString
                    vdtRow("Servicecharge_desc") = pdtData.Rows(i)("Servicecharge_desc").ToString

                    vdtRow("ServiceChargeGroup_Index") = pdtData.Rows(i)("ServiceChargeGroup_Index").ToString
                    vdtRow("ServiceChargeGroup_desc") = pdtData.Rows(i)("ServiceChargeGroup_desc").ToString

                    ' A zero quantity is replaced by 1 and the result is stored as text with 4
                    ' decimals.
                    vdtRow("Total_Qty") = FormatNumber(IIf(pdtData.Rows(i)("Total_Qty") = 0, 1, pdtData.Rows(i)("Total_Qty")), 4)
                    vdtRow("Weight") = FormatNumber(pdtData.Rows(i)("Weight"), 4)
                    vdtRow("Volume") = FormatNumber(pdtData.Rows(i)("Volume"), 4)
                    vdtRow("Amount") = FormatNumber(pdtData.Rows(i)("Amount"), 2)

                    ' The unit price is RatePerItem when it is nonzero, otherwise the whole
                    ' Amount. For example, RatePerItem 0 with Amount 150 gives 150.000.
                    vdtRow("UnitPrice") = FormatNumber(IIf(pdtData.Rows(i)("RatePerItem") = 0, pdtData.Rows(i)("Amount"), pdtData.Rows(i)("RatePerItem")), 3)
                    vdtRow("Pallet") = FormatNumber(pdtData.Rows(i)("Pallet"), 0)
                    vdtRow("MinimumRate") = FormatNumber(pdtData.Rows(i)("MinimumRate"), 4)
                    vdtRow("RT") = FormatNumber(pdtData.Rows(i)("RT"), 4)

                    ' Like Total_Qty, a zero Charge_Value becomes 1, so it never carries a zero
                    ' factor into the row.
                    vdtRow("Charge_Value") = FormatNumber(IIf(pdtData.Rows(i)("Charge_Value") = 0, 1, pdtData.Rows(i)("Charge_Value")), 4)

                    vintItem_Seq = vintItem_Seq + 1
                    vdtRow("Item_Seq") = vintItem_Seq
                    vdtRow("ServiceCharge_Type") = 0
                    ' ServiceCharge_Type 0 and NewRow 1 are set on every row added here.
                    vdtRow("NewRow") = 1
                    vdtRow("Str1") = pdtData.Rows(i)("Str1").ToString
                    vdtRow("Str2") = pdtData.Rows(i)("Str2").ToString
                    vdtRow("Str3") = pdtData.Rows(i)("Str3").ToString
                    vdtRow("Str4") = pdtData.Rows(i)("Str4").ToString
                    vdtRow("Str5") = pdtData.Rows(i)("Str5").ToString
                    vdtRow("Str6") = pdtData.Rows(i)("Str6").ToString

                    vdtRow("HandlingType_Index") = pdtData.Rows(i)("HandlingType_Index").ToString
                    vdtRow("HandlingType_Desc") = pdtData.Rows(i)("HandlingType_Desc").ToString

                    vdtRow("Remark") = pdtData.Rows(i)("remark").ToString

                    vDt.Rows.Add(vdtRow)
                    CType(grdInvoiceItem.DataSource, DataTable).AcceptChanges()
                Next
            Else
                Return
            End If
            ' Totals are recalculated once, after all rows are added, rather than per row.
            CalNetTotalAmount("")

        Catch ex As Exception
            ' The exception is passed to the caller, unlike the event handlers below, which show
            ' it in a message.
            Throw ex
        End Try

    End Sub

#Region "Service charges group"
    ''' <summary>
    ''' Loads the active handling rates for the chosen group and the current customer, cheapest
    ''' first. With no match the picker panel is hidden. With exactly one match the entry fields are
    ''' filled directly. With several matches the panel is shown so the user picks one by
    ''' double-clicking.
    ''' </summary>
    Private Sub cboServiceChargeGroup_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboServiceChargeGroup.SelectionChangeCommitted
        Try
            Dim _Selectvalue As String = ""
            If cboServiceChargeGroup.SelectedValue Is Nothing Then
                _Selectvalue = ""
            End If
            _Selectvalue = cboServiceChargeGroup.SelectedValue
            Dim vSelect As String = ""
            Dim cls As New BelvaLia_Datalayer.svar_Handling
            Dim dt As DataTable = New DataTable
            ' Each fragment starts with " and" and the last one appends the sort order. Single
            ' quotes are doubled before the values are embedded in the text.
            vSelect = vSelect & " and ServiceChargeGroup_index ='" & Replace(_Selectvalue, "'", "''") & "'"
            vSelect = vSelect & " and Customer_index ='" & Replace(_Customer_Index, "'", "''") & "' and IsActive = 1"
            vSelect = vSelect & " Order By Rate asc "
            cls.getServiceHandling(vSelect)
            dt = cls.DataTable
            grdServiceCharge.DataSource = dt


            If dt.Rows.Count = 0 Then
                pnlCharge_ServiceChargeGroup.Visible = False
            Else
                If dt.Rows.Count = 1 Then
                    pnlCharge_ServiceChargeGroup.Visible = False

                    txtCharge_Value.Text = "1"
                    txtQty.Text = "1"
                    ' The quantity and charge value reset to 1 and the unit price takes the rate
                    ' with 3 decimals.
                    txtUnitPrice.Text = FormatNumber(CDbl(dt.Rows(0)("Rate")), 3)
                    txtDes.Text = dt.Rows(0)("Description").ToString
                    Minimum_Rate = 0
                    ' An empty MinimumRate makes CDbl throw. The catch below then reports it,
                    ' leaving the fields filled so far.
                    Minimum_Rate = CDbl(dt.Rows(0)("MinimumRate").ToString)
                Else
                    pnlCharge_ServiceChargeGroup.Visible = True
                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the double-clicked rate row to the entry fields in the same way as the single-match
    ''' case. Header clicks, which have RowIndex -1, and an empty grid are ignored.
    ''' </summary>
    Private Sub grdServiceCharge_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdServiceCharge.CellDoubleClick
        Try
            If grdServiceCharge.RowCount = 0 Then
                Exit Sub
            End If
            If e.RowIndex <= -1 Then
                Exit Sub
            End If


            pnlCharge_ServiceChargeGroup.Visible = False

            txtCharge_Value.Text = "1"
            txtQty.Text = "1"
            txtUnitPrice.Text = FormatNumber(CDbl(grdServiceCharge.Rows(e.RowIndex).Cells("ColRate").Value), 3)
            txtDes.Text = grdServiceCharge.Rows(e.RowIndex).Cells("Description").Value
            Minimum_Rate = 0
            ' Minimum_Rate takes the raw cell value here, without the CDbl conversion used in the
            ' single-match path.
            Minimum_Rate = grdServiceCharge.Rows(e.RowIndex).Cells("ColMinimumrate").Value
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Closes the picker without choosing, leaving the entry fields as they were.
    ''' </summary>
    Private Sub btnClosepnl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClosepnl.Click
        Me.pnlCharge_ServiceChargeGroup.Visible = False

    End Sub
#End Region

    ''' <summary>
    ''' Shows the grid's row count in Thai, or a "no items" text when the count is zero.
    ''' </summary>
    Public Sub SetnumRows()
        Dim vintresult As Integer = 0
        vintresult = grdInvoiceItem.Rows.Count

        If vintresult > 0 Then
            lblCountRows.Text = "พบจำนวน " & vintresult & " รายการ "
        Else
            lblCountRows.Text = "ไม่พบรายการ"
        End If

    End Sub

    ''' <summary>
    ''' Keeps the count label in step with every add or remove, including the rows appended by
    ''' AddNewRowDataSource.
    ''' </summary>
    Private Sub grdInvoiceItem_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles grdInvoiceItem.RowsAdded
        SetnumRows()

    End Sub


    Private Sub grdInvoiceItem_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles grdInvoiceItem.RowsRemoved
        SetnumRows()
    End Sub

    ''' <summary>
    ''' Checks run in order: customer, shipping party, remark, then document number. The first
    ''' failure stops the save.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            If _Customer_Index = "" Then
                W_MSG_Error_ByIndex(8)
                Exit Sub
            End If

            ' The shipping textbox keeps its selected key in Tag, so an empty Tag means no
            ' shipping party was chosen.
            If txtCustomerShipping_Id.Tag = "" Then
                W_MSG_Error("กรุณาระบุ " & lblShipping.Text)
                Me.txtCustomerShipping_Id.Focus()
                Exit Sub
            End If
            If txtRemark.Text.Trim = "" Then
                W_MSG_Error("กรุณาระบุ " & Me.lblRemark.Text)
                Me.txtRemark.Focus()
                Exit Sub
            End If
            ' A typed invoice number is checked first. A False result is treated as a duplicate:
            ' the user can stop, or enter a password to have the number cleared before the save
            ' goes on.
            If Not String.IsNullOrEmpty(txtInvoice_No.Text) Then

                Dim clsAutoNumber As New Sy_AutoyyyyMM_PrintPallet
                If clsAutoNumber.Auto_DocumentType_Number_Reset(cboDocumentType.SelectedValue, Me.txtInvoice_No.Text, Me._Invoice_index) = False Then
                    If W_MSG_Confirm("เลขที่เอกสารซ้ำ" & vbCr & "คุณต้องการให้ระบบแก้ไขหรือไม่") = DialogResult.No Then
                        clsAutoNumber = Nothing
                        Exit Sub
                    Else
                        Dim formpass As New PopupEnterPassword
                        formpass.ShowDialog()
                        formpass.Dispose()
                        If formpass.passwordistrue = False Then
                            Return
                        End If

                        Me.txtInvoice_No.Text = ""
                    End If
                End If
                clsAutoNumber = Nothing

            End If
            ' The controls, including btnSave, are disabled before the worker starts. This blocks
            ' a second click while it runs, which matters because RunWorkerAsync throws if the
            ' worker is already busy.
            EnableCal(False)
            BackgroundWorker1.RunWorkerAsync()


        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the form between its idle and busy states. Busy disables the action buttons, the
    ''' header tab and the print group, shows the wait cursor and the progress panel.
    ''' </summary>
    Private Sub EnableCal(ByVal boolEnable As Boolean)
        btnAutoMemo.Enabled = boolEnable
        btnStorageCharge.Enabled = boolEnable
        btnSelectMemo.Enabled = boolEnable
        btnbeginDoucument.Enabled = boolEnable


        btnSVChargeOther.Enabled = boolEnable
        btnSave.Enabled = boolEnable
        btnPrint.Enabled = boolEnable
        btnDelete.Enabled = boolEnable


        btnEdit.Enabled = boolEnable
        btnCancel.Enabled = boolEnable
        btnConfirm.Enabled = boolEnable

        btnPayment.Enabled = boolEnable


        gbPrintReport.Enabled = boolEnable

        tbHeader.Enabled = boolEnable

        If boolEnable = True Then
            Me.Cursor = Cursors.Default
        Else
            Me.Cursor = Cursors.WaitCursor
        End If
        pnlProgressBar.Visible = Not boolEnable

        ' The progress text is reset to the default text kept in its Tag.
        lblProgress.Text = lblProgress.Tag

    End Sub
#End Region

End Class
