' Loads one memo's items, detail headers and per-SKU detail rows into three grids, saves the memo,
' and lets the user delete items or add service-charge lines by hand. GET_MemoItem also picks up
' the document plan index and process id from the stored items, and the manual-add path and
' sqlWhereDocIndex use them later. Saving builds one tb_MemoHeader and one tb_MemoItem per grid
' row, then calls MemoTransaction with Save or Update according to SaveType. After the first
' successful save, SaveType becomes ปรับปรุง, so later saves update. _dtMemoDetail holds every
' detail row: clicking a detail header shows a filtered copy in the SKU grid, and clicking the tab
' control shows the full table again.
Imports WMS_STD_Master.W_Language
Imports BelvaLia_Datalayer
Imports CrystalDecisions.CrystalReports.Engine
Imports WMS_STD_RENLARIA_Report
Imports WMS_STD_Formula
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master
Imports WMS_STD_CONFIGURATION

Partial Public Class frmMemoMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the items of the memo in _Memo_Index and binds them to dgvMemoDetail. If no item
    ''' carries a plan index and process id, _DocumentPlan_Index and _Process_ID keep the values
    ''' they already had.
    ''' </summary>
    Private Sub GET_MemoItem()
        Try
            Dim C_MemoTransaction As New MemoTransaction(MemoTransaction.enuOperation_Type.Invoice_Prorate)
            Dim Dt As New DataTable
            Dim strWhere As String = ""
            strWhere = " Where Memo_Index ='" & _Memo_Index & "'"
            C_MemoTransaction.GET_MemoItem(strWhere)
            Dt = C_MemoTransaction.DataTable
            If Dt.Rows.Count > 0 Then
                ' DoSaveMemo writes each item's DocumentPlan_Index into Str10 and its Process_Id
                ' into Flo10, so this finds items that were saved with both. Only the first match
                ' is used.
                Dim Arr As DataRow() = Dt.Select("Str10 <> '' and Flo10 <> 0")
                If Arr.Length > 0 Then
                    _DocumentPlan_Index = Arr(0)("Str10").ToString
                    _Process_ID = Arr(0)("Flo10").ToString
                End If
            End If
            ' Reload is turned off when no plan index is known; nothing here turns it back on.
            If _DocumentPlan_Index = "" Then
                Me.btnReload.Enabled = False
            End If
            ' This binds the same table that was searched above.
            Me.dgvMemoDetail.DataSource = C_MemoTransaction.DataTable
        Catch ex As Exception
            ' Errors go to the caller, which decides how to show them.
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Binds the memo's detail header rows with an added chkSelect column that is ticked on every
    ''' row, so all headers start selected. The column is added only when the query did not already
    ''' return it.
    ''' </summary>
    Private Sub GET_MemoDetailHeader()
        Try
            Dim C_MemoTransaction As New MemoTransaction(MemoTransaction.enuOperation_Type.Invoice_Prorate)
            Dim Dt As New DataTable
            Dim strWhere As String = ""
            strWhere = " Where Memo_Index ='" & _Memo_Index & "' "
            C_MemoTransaction.GET_MemoItemDetailHead(strWhere)
            Dt = C_MemoTransaction.DataTable
            If Not Dt.Columns.Contains("chkSelect") Then
                Dt.Columns.Add(New DataColumn("chkSelect", GetType(Boolean)))
            End If
            For Each row As DataRow In Dt.Rows
                row("chkSelect") = True
            Next
            grdMemoItemDetail.DataSource = Dt

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' The full detail table is kept in _dtMemoDetail. xGET_DetailSku filters copies of it, and
    ''' TabControl1_Click binds it again.
    ''' </summary>
    Private Sub GET_MemoDetailItem()
        Try
            Dim C_MemoTransaction As New MemoTransaction(MemoTransaction.enuOperation_Type.Invoice_Prorate)
            Dim Dt As New DataTable
            Dim strWhere As String = ""
            strWhere = " Where Memo_Index ='" & _Memo_Index & "' "
            C_MemoTransaction.GET_MemoItemDetailItem(strWhere)
            Dt = C_MemoTransaction.DataTable
            _dtMemoDetail = Dt
            Me.grdMemoSkuDetail.DataSource = _dtMemoDetail
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#Region "Save"
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            ' With no item rows, only the message is shown and nothing is saved.
            If Me.dgvMemoDetail.Rows.Count > 0 Then
                Me.DoSaveMemo()
            Else
                MsgBox("ไม่มีข้อมูลที่จะใช้บันทึก")

            End If

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Needs a customer id. It sets the memo index and id, checks the typed document number, totals
    ''' the amounts, fills the header, builds one item per grid row, saves or updates, and then
    ''' reloads the grids.
    ''' </summary>
    Public Sub DoSaveMemo()

        If txtCustomer_Id.Text = "" Then
            W_Language.W_MSG_Information_ByIndex(9)
            Exit Sub
        End If


        Dim C_Memoheader As New tb_MemoHeader
        Dim C_Item As New tb_MemoItem
        Dim L_Item As New List(Of tb_MemoItem)

        Dim C_ItemDetail As New tb_MemoItemDetail
        Dim L_ItemDetail As New List(Of tb_MemoItemDetail)

        Try


            ' This one source supplies the new memo index and every new item index and item id
            ' below.
            Dim C_AutoNumber As New Sy_AutoNumber

            Select Case SaveType

                ' A new memo draws an index only if it has none yet. A typed memo id is copied
                ' into _Memo_Id, and a blank box leaves _Memo_Id as it is.
                Case MemoMainSaveType.นำเข้า
                    If Memo_Index = "" Then
                        Memo_Index = C_AutoNumber.getSys_Value("Memo_Index")
                    End If
                    If txtMemoID.Text = "" Then
                    Else
                        _Memo_Id = txtMemoID.Text
                    End If

                ' An update keeps the existing index and id.
                Case MemoMainSaveType.ปรับปรุง

            End Select

            ' Checkdoc  autoNumber Reset Hear


            If Not String.IsNullOrEmpty(txtMemoID.Text) Then
                ' When Auto_DocumentType_Number_Reset returns False, the number is treated as a
                ' duplicate. The user can stop the save there. Otherwise, after a correct
                ' password, the typed id and _Memo_Id are cleared and the save goes on with an
                ' empty memo id.
                Dim C_SV_Auto As New Sy_AutoyyyyMM_PrintPallet
                If Not C_SV_Auto.Auto_DocumentType_Number_Reset(cboDocumentType.SelectedValue, txtMemoID.Text, Memo_Index) Then
                    If W_MSG_Confirm("เลขที่เอกสารซ้ำ" & vbCr & "คุณต้องการให้ระบบแก้ไขหรือไม่") = DialogResult.No Then
                        C_SV_Auto = Nothing
                        Exit Sub
                    End If
                    Dim P_EnterPassword As New PopupEnterPassword

                    P_EnterPassword.ShowDialog()
                    Dim passwordOk As Boolean = P_EnterPassword.passwordistrue
                    ' The password result is read before the dialog is disposed.
                    P_EnterPassword.Dispose()
                    If passwordOk = False Then
                        Exit Sub
                    Else
                        txtMemoID.Text = ""
                        _Memo_Id = ""

                    End If

                End If

                C_SV_Auto = Nothing
            End If

            Dim i As Integer
            Dim TotalPrice As Double = 0
            ' The header's Flo10 stores the sum of Col_Amount over all rows. For example, rows of
            ' 100 and 250.5 store 350.5.
            For i = 0 To dgvMemoDetail.Rows.Count - 1
                TotalPrice += dgvMemoDetail.Rows(i).Cells("Col_Amount").Value
            Next

            C_Memoheader.DocumentType_Index = CType(cboDocumentType.SelectedValue, String)

            C_Memoheader.Memo_Index = _Memo_Index
            C_Memoheader.Memo_Id = _Memo_Id
            ' Memo_Date is stored as text in day/month/year order, not as a Date.
            C_Memoheader.Memo_Date = dtpMemo.Value.ToString("dd/MM/yyyy")
            C_Memoheader.Remark = txtRemark.Text
            C_Memoheader.Customer_Index = _Cus_Index
            C_Memoheader.Str1 = txtStr1.Text
            C_Memoheader.Str2 = txtStr2.Text
            C_Memoheader.Str3 = txtStr3.Text
            C_Memoheader.Str4 = txtStr4.Text
            C_Memoheader.Str5 = txtStr5.Text
            C_Memoheader.Str6 = txtStr6.Text
            ' Str7 to Str10 and Flo1 to Flo9 of the header are always written as blank and zero.
            C_Memoheader.Str7 = ""
            C_Memoheader.Str8 = ""
            C_Memoheader.Str9 = ""
            C_Memoheader.Str10 = ""
            C_Memoheader.Flo1 = 0
            C_Memoheader.Flo2 = 0
            C_Memoheader.Flo3 = 0
            C_Memoheader.Flo4 = 0
            C_Memoheader.Flo5 = 0
            C_Memoheader.Flo6 = 0
            C_Memoheader.Flo7 = 0
            C_Memoheader.Flo8 = 0
            C_Memoheader.Flo9 = 0
            C_Memoheader.Flo10 = TotalPrice

            Dim dt As New DataTable
            ' dt is the grid's own table, with every pending change accepted before its rows are
            ' read.
            CType(dgvMemoDetail.DataSource, DataTable).AcceptChanges()
            dt = dgvMemoDetail.DataSource
            For Each row As DataRow In dt.Rows
                C_Item = New tb_MemoItem
                Select Case SaveType
                    Case MemoMainSaveType.นำเข้า
                        ' For a new memo, every row gets a fresh item index and id, even a row
                        ' that already has one.
                        _Memo_Item_Index = C_AutoNumber.getSys_Value("Memo_Item_Index")
                        Memo_Item_Id = C_AutoNumber.getSys_Value("Memo_Item_Id")
                    Case MemoMainSaveType.ปรับปรุง
                        ' For an update, a row keeps its stored item index and id, and only a
                        ' blank one is drawn new.
                        If row("Memo_Item_Index").ToString <> "" Then
                            Memo_Item_Index = row("Memo_Item_Index").ToString
                        Else
                            _Memo_Item_Index = C_AutoNumber.getSys_Value("Memo_Item_Index")
                        End If
                        If row("Memo_Item_Id").ToString <> "" Then
                            Memo_Item_Id = row("Memo_Item_Id").ToString
                        Else
                            Memo_Item_Id = C_AutoNumber.getSys_Value("Memo_Item_Id")
                        End If

                End Select
                C_Item.Memo_Item_Index = _Memo_Item_Index
                C_Item.Memo_Item_Id = _Memo_Item_Id
                C_Item.Memo_Index = _Memo_Index
                C_Item.ServiceCharge_Index = row("ServiceCharge_Index").ToString
                C_Item.seq = CType(row("seq"), Integer)
                C_Item.Amount = CType(row("Amount"), Double)
                C_Item.remark = row("remark").ToString
                ' Start and end dates both take the memo date.
                C_Item.start_date = CType(dtpMemo.Value, Date)
                C_Item.end_date = CType(dtpMemo.Value, Date)
                C_Item.Str1 = row("Str1").ToString
                C_Item.Str2 = row("Str2").ToString
                C_Item.Str3 = row("Str3").ToString
                C_Item.Str4 = row("Str4").ToString
                C_Item.Str5 = row("Str5").ToString
                C_Item.Str6 = row("Str6").ToString
                C_Item.Str7 = ""
                C_Item.Str8 = ""
                C_Item.Str9 = ""
                ' Str10 and Flo10 carry DocumentPlan_Index and Process_Id, which GET_MemoItem
                ' reads back on the next load.
                C_Item.Str10 = row("DocumentPlan_Index").ToString
                C_Item.Flo1 = CType(row("Qty"), Double)
                C_Item.Flo2 = CType(row("Weight"), Double)
                C_Item.Flo3 = CType(row("Volume"), Double)
                C_Item.Flo4 = CType(row("RatePerItem"), Double)
                ' Charge_Value, Pallet, MinimumRate and RT are copied only when numeric. Otherwise
                ' Flo5 to Flo7 keep the value a new tb_MemoItem starts with, and Flo8 stays 0.
                If IsNumeric(row("Charge_Value")) Then
                    C_Item.Flo5 = CType(row("Charge_Value"), Double)
                End If
                If IsNumeric(row("Pallet")) Then
                    C_Item.Flo6 = CType(row("Pallet"), Double)
                End If
                If IsNumeric(row("MinimumRate")) Then
                    C_Item.Flo7 = CType(row("MinimumRate"), Double)
                End If
                C_Item.Flo8 = 0
                C_Item.Flo9 = 0
                If IsNumeric(row("RT")) Then
                    C_Item.Flo8 = CType(row("RT"), Double)
                End If
                ' Process_Id, seq, Amount, Qty, Weight, Volume and RatePerItem are converted
                ' without a check. A DBNull or non-numeric value in any of them throws, and the
                ' catch below shows the error; no save call is made.
                C_Item.Flo10 = CType(row("Process_Id"), Double)
                C_Item.ServiceChargeGroup_Index = row("ServiceChargeGroup_Index").ToString
                C_Item.Container_Index = row("Container_Index").ToString
                C_Item.VehicleType_Index = row("VehicleType_Index").ToString
                C_Item.Type_Index = row("Type_Index").ToString
                C_Item.Type = row("Type").ToString()
                C_Item.DocumentRef = row("DocumentRef").ToString
                C_Item.HandlingType_Index = row("HandlingType_Index").ToString()

                L_Item.Add(C_Item)

            Next

            ' L_ItemDetail is passed empty in both cases. SaveData returns the memo index, which
            ' replaces _Memo_Index.
            Select Case SaveType

                Case MemoMainSaveType.นำเข้า
                    Dim C_Trans As New MemoTransaction(MemoTransaction.enuOperation_Type.Save, C_Memoheader, L_Item, L_ItemDetail)
                    _Memo_Index = C_Trans.SaveData()
                    ' The id shown is read from the header object after SaveData has run.
                    txtMemoID.Text = C_Memoheader.Memo_Id
                    C_Trans = Nothing
                    ' From here on, the next click on Save updates this memo instead of inserting
                    ' it again.
                    SaveType = MemoMainSaveType.ปรับปรุง
                    MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
                Case MemoMainSaveType.ปรับปรุง
                    Dim C_Trans As New MemoTransaction(MemoTransaction.enuOperation_Type.Update, C_Memoheader, L_Item, L_ItemDetail)
                    _Memo_Index = C_Trans.SaveData()
                    C_Trans = Nothing
                    MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
            End Select

            ' The header and the detail grid are reloaded from stored data after either save.
            GET_MemoHeader()
            GET_MemoDetailItem()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Adds up Col_Amount over the rows and shows the total to 2 decimals, so 100 and 250.5 show as
    ''' 350.50.
    ''' </summary>
    Public Sub sumAmount()
        Dim idx As Integer
        Dim TotalPrice As Double = 0
        If Me.dgvMemoDetail.Rows.Count < 0 Then
            Exit Sub
        End If

        For idx = 0 To dgvMemoDetail.Rows.Count - 1
            TotalPrice += dgvMemoDetail.Rows(idx).Cells("Col_Amount").Value
        Next

        lblTotalAmount.Text = FormatNumber(TotalPrice, 2)

    End Sub
    ''' <summary>
    ''' A blank index from the popup leaves the current customer unchanged.
    ''' </summary>
    Private Sub btnSeachCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeachCustomer.Click
        Try
            Dim f1 As New frmCustmer_Popup
            f1.ShowDialog()
            Dim strCustomer_Index As String = f1.Customer_Index
            f1.Dispose()
            If strCustomer_Index <> "" Then
                _Cus_Index = strCustomer_Index
                Me.getCustomer()
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

#Region "Cut Item"
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If Me.dgvMemoDetail.Rows.Count <= 0 Then Exit Sub
            Dim Result As DialogResult
            Result = MessageBox.Show("คุณต้องการลบรายการใช่หรือไม่ ", "ยืนยันการลบข้อมูล", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)

            ' The item is deleted from the database at once, before any save, then removed from
            ' the grid. The rows are renumbered 1 to n and the total is recomputed.
            If Result = DialogResult.Yes Then
                '  วิธีการลบ 
                Dim Memo_ItemIndex As String
                Dim i As Integer

                ' The current row's item index identifies the record to delete.
                Memo_ItemIndex = dgvMemoDetail.CurrentRow.Cells("Col_MemoItem_Index").Value.ToString


                Dim CDataTrans As New MemoTransaction(MemoTransaction.enuOperation_Type.Delete)
                CDataTrans.Delete_MemoItem(Memo_ItemIndex)

                dgvMemoDetail.Rows.RemoveAt(dgvMemoDetail.CurrentRow.Index)

                ' Renumbering keeps Col_Seq contiguous. For example, deleting the 2nd of 4 rows
                ' leaves 1, 2, 3.
                For i = 1 To dgvMemoDetail.Rows.Count
                    dgvMemoDetail.Rows(i - 1).Cells("Col_Seq").Value = i
                Next
                Call sumAmount()
            End If
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub
#End Region

    Private Sub btnCancle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancle.Click
        Me.Close()
    End Sub

    Private Sub grdMemoItemDetail_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdMemoItemDetail.CellClick
        Try
            Dim C_StorageCharge As New svar_StorageCharge
            ' The current row's process id, plan index and service charge index together choose
            ' which SKU rows are shown.
            Dim P_ID As Integer = CInt(Me.grdMemoItemDetail.Rows(Me.grdMemoItemDetail.CurrentRow.Index).Cells("Col_ProcessId").Value)
            Dim strDocumentPlan_Index As String = Me.grdMemoItemDetail.Rows(Me.grdMemoItemDetail.CurrentRow.Index).Cells("Col_DocumentPlan_Index").Value.ToString
            Dim strSvIndex As String = Me.grdMemoItemDetail.Rows(Me.grdMemoItemDetail.CurrentRow.Index).Cells("Col_SvIndex").Value.ToString
            xGET_DetailSku(strDocumentPlan_Index, P_ID, strSvIndex)
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a filter such as "where DocumentPlan_Index='a' AND Process_Id=p OR
    ''' DocumentPlan_Index='b' AND Process_Id=p", one pair per detail header row. AND binds tighter
    ''' than OR, so each pair is one alternative. Every pair uses the same _Process_ID. With no
    ''' rows, only " where  " is returned.
    ''' </summary>
    Public Function sqlWhereDocIndex() As String
        Try
            Dim sql As String = ""
            sql = " where  "


            For i = 0 To Me.grdMemoItemDetail.Rows.Count - 1
                sql += " DocumentPlan_Index= '" & Me.grdMemoItemDetail.Rows(i).Cells("Col_DocumentPlan_Index").Value & "'"
                sql += "  AND  Process_Id =" & _Process_ID
                If i <> Me.grdMemoItemDetail.Rows.Count - 1 Then
                    sql += " OR  "
                End If

            Next
            Return sql
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Sub xGET_DetailSku(ByVal pstrDocumentPlan_Index As String, ByVal pstrProcessId As Integer, ByVal pstrSv_Index As String)
        Try
            Dim rows() As DataRow
            ' The three values must all match for a row to be picked.
            rows = _dtMemoDetail.Select("DocumentPlan_Index='" & pstrDocumentPlan_Index & "' AND Process_Id =" & pstrProcessId & " AND ServiceCharge_Index ='" & pstrSv_Index & "' ")

            Dim dt As New DataTable
            ' Clone copies the columns only. The matching rows are then added by value, so the SKU
            ' grid shows a copy and _dtMemoDetail is not changed.
            dt = _dtMemoDetail.Clone
            For Each row As DataRow In rows
                dt.Rows.Add(row.ItemArray)
            Next
            grdMemoSkuDetail.DataSource = dt
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ' cancle =Memo , confirm=Detail
    Private Sub TabControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.Click
        Try
            ' The full detail table is shown again only while the item grid has rows.
            If Me.dgvMemoDetail.Rows.Count > 0 Then
                grdMemoSkuDetail.DataSource = _dtMemoDetail
            End If
        Catch ex As Exception
            W_MSG_Error(ex.ToString)
        End Try
    End Sub

#Region "เพิ่มรายการ Servicecharge"
    Private Sub btnSVChargeOther_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSVChargeOther.Click

        Try

            ' Without a customer the panel stays hidden, because the charge list is looked up per
            ' customer.
            If _Cus_Index = "" Then
                MsgBox("กรุณาเลือกลูกค้า")
                Exit Sub
            End If

            ' The input boxes are reset before the panel is shown, so values from the previous
            ' charge do not carry over.
            txtAmount.Text = 0
            txtWeight.Text = 0
            txtVolume.Text = 0
            txtCharge_Value.Text = 0
            txtUnitPrice.Text = 0
            txtHour.Text = 0
            txtDes.Text = ""

            pnlSvChargeOther.Visible = True

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the service charges in use for _Cus_Index to cboServiceCharge. EndUpdate is in
    ''' Finally, so redrawing resumes even when the lookup throws.
    ''' </summary>
    Private Sub getServiceChargeOther()

        Dim c_ServiceCharge As New BelvaLia_Datalayer.svar_Service_Charge(BelvaLia_Datalayer.svar_Service_Charge.enuOperation_Type.Service_Charge_in)
        Dim dt As New DataTable
        Dim strsql As String = ""

        Me.cboServiceCharge.BeginUpdate()
        Try
            c_ServiceCharge.SearchServiceCharge_Used(_Cus_Index)
            dt = c_ServiceCharge.DataTable

            With cboServiceCharge
                .DisplayMember = "Description"
                .ValueMember = "ServiceCharge_Index"
                .DataSource = dt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            Me.cboServiceCharge.EndUpdate()
            c_ServiceCharge = Nothing
            dt = Nothing
        End Try


    End Sub
    Private Sub btnCancle2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancle2.Click
        Try
            pnlSvChargeOther.Visible = False
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnConfirm2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm2.Click
        Try
            ' A service charge group is required, and the message names it by Label9's text.
            If Me.cboServiceChargeGroup.SelectedValue Is Nothing Then
                W_MSG_Information("กรุณาระบุ : " & Me.Label9.Text)
                Exit Sub
            End If

            Dim strDocumentPlan_Index As String = ""
            Dim intProcess_Id As Integer = 1
            Dim SeqMax As Integer = 0
            Dim i As Integer

            SeqMax = Me.dgvMemoDetail.Rows.Count


            Dim dt As New DataTable
            ' Changes are accepted before and after the add, so the new row is also left
            ' Unchanged.
            CType(dgvMemoDetail.DataSource, DataTable).AcceptChanges()
            dt = dgvMemoDetail.DataSource


            '-----ต้อง เอา dt object มา add row
            Dim r = dt.NewRow()
            ' A row added by hand takes the memo's plan index, and pID as its process id rather
            ' than _Process_ID.
            r("Servicecharge_Index") = cboServiceCharge.SelectedValue.ToString
            r("Servicecharge_desc") = cboServiceCharge.Text
            r("ServiceChargeGroup_Index") = cboServiceChargeGroup.SelectedValue
            r("ServiceChargeGroup_desc") = cboServiceChargeGroup.Text
            r("DocumentPlan_Index") = _DocumentPlan_Index
            r("Process_Id") = pID
            r("Remark") = txtDes.Text
            r("Qty") = txtQty.Text
            r("Weight") = txtWeight.Text
            r("Volume") = txtVolume.Text
            r("Amount") = txtAmount.Text
            r("Charge_Value") = txtCharge_Value.Text
            r("RatePerItem") = txtUnitPrice.Text
            r("Remark") = txtDes.Text
            r("Str1") = txtStr1.Text
            r("Str2") = txtStr2.Text
            r("Str3") = txtStr3.Text
            r("Str4") = txtStr4.Text
            r("Str5") = txtStr5.Text
            r("Str6") = txtStr6.Text
            ' DocumentRef takes the same text as Str6.
            r("DocumentRef") = txtStr6.Text
            ' Seq is the row count plus one, so a grid with 3 rows gives 4; the loop below then
            ' renumbers every row.
            r("Seq") = SeqMax + 1
            dt.Rows.Add(r)

            CType(dgvMemoDetail.DataSource, DataTable).AcceptChanges()

            For i = 1 To dgvMemoDetail.Rows.Count
                dgvMemoDetail.Rows(i - 1).Cells("Col_Seq").Value = i
            Next

            ' The total is recomputed so the label includes the new amount.
            Call sumAmount()

            Me.pnlSvChargeOther.Visible = False
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region
    Private Sub cboServiceCharge_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboServiceCharge.SelectedIndexChanged
        Try
            getCboServiceChargeGroup()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Editing the unit price recalculates the price through CalculatePrice.
    ''' </summary>
    Private Sub txtUnitPrice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUnitPrice.TextChanged
        Try
            CalculatePrice()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, this handler runs when txtCharge_Value changes, not txtQty, and it
    ''' recalculates the price the same way.
    ''' </summary>
    Private Sub txtqty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCharge_Value.TextChanged
        Try
            CalculatePrice()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
