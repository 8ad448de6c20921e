' The form lets users edit a packing document's item grid and cost inputs. It deletes grid rows,
' fills a row from a SKU lookup when its SKU id changes, works out volume and total weight,
' switches between per-quantity and per-time service-rate panels, limits numeric boxes to currency
' keystrokes, and saves. Saving builds one tb_Packing header, up to three tb_Packing_WorkTime
' round records and one tb_PackingItem per grid row, then passes them all to PackingTransaction
' according to SaveType. The form fields _Packing_Index and ListPW_Index carry the document key
' and the stored work-time indexes between these steps.
#Region "Option and Import"

Option Explicit On

Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master
Imports WMS_STD_Formula
Imports WMS_STD_RENLARIA_Packing_Datalayer
Imports WMS_STD_CONFIGURATION
Imports WMS_STD_RENLARIA_Report
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

#End Region

Partial Public Class frmPacking
    Inherits System.Windows.Forms.Form

#Region "Grididem"

    ''' <summary>
    ''' Takes the current grid row off after the user confirms (message 5). A row whose ColIndex is
    ''' Nothing has no stored item, so it is only removed from the grid. A row with an index is
    ''' deleted through a PackingTransaction DELETE keyed by the form's _Packing_Index and that
    ''' index. Any exception is shown through W_MSG_Error instead of propagating.
    ''' </summary>
    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        Try
            ' With no rows there is no current row to read, so the method leaves before touching
            ' CurrentRow.
            If grdItem.RowCount = 0 Then Exit Sub
            If grdItem.CurrentRow.Cells("ColIndex").Value Is Nothing Then
                If W_Language.W_MSG_Confirm_ByIndex(5) = System.Windows.Forms.DialogResult.Yes Then
                    grdItem.Rows.RemoveAt(grdItem.CurrentRow.Index)
                End If
            Else
                If W_Language.W_MSG_Confirm_ByIndex(5) = System.Windows.Forms.DialogResult.Yes Then
                    Dim _PackingItem_Index As String = Me._Packing_Index
                    Dim _Domain As PackingTransaction
                    Dim _PackingItem_ID As String
                    Dim _Msg As String
                    If grdItem.Rows(grdItem.CurrentRow.Index).Cells("ColIndex").Value Is Nothing Then
                        grdItem.Rows.RemoveAt(grdItem.CurrentRow.Index)
                        Exit Sub
                    Else
                        _PackingItem_ID = grdItem.Rows(grdItem.CurrentRow.Index).Cells("ColIndex").Value.ToString
                        ' The DELETE operation gets the document index and the item's ColIndex
                        ' text, and SaveData's returned string decides below whether the grid row
                        ' goes.
                        _Domain = New PackingTransaction(PackingTransaction.enuOperation_Type.DELETE, _PackingItem_Index, _PackingItem_ID)
                        _Msg = _Domain.SaveData
                        _Domain = Nothing
                        ' Only a non-empty result takes the row off the grid and shows message 1.
                        ' An empty result leaves the row and shows message 2.
                        If Not _Msg = "" Then
                            grdItem.Rows.RemoveAt(grdItem.CurrentRow.Index)
                            grdItem.Refresh()
                            grdItem.Update()
                            W_Language.W_MSG_Information_ByIndex(1)
                            Exit Sub
                        Else
                            W_Language.W_MSG_Information_ByIndex(2)
                            Exit Sub
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only edits to the ColSKU_Id column do anything here. The typed id and the row index go to
    ''' getSKU_Detail, which fills in the rest of the row.
    ''' </summary>
    Private Sub grdItem_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdItem.CellValueChanged
        Try
            ' A ColumnIndex of -1 refers to a row header rather than a data column, so there is no
            ' column name to look up.
            If e.ColumnIndex = (-1) Then
                Exit Sub
            Else
                Dim _DataGridView_Grid As DataGridView
                Dim _PackingItem_Id As String
                _DataGridView_Grid = CType(sender, DataGridView)
                _PackingItem_Id = ""
                Select Case _DataGridView_Grid.Columns(e.ColumnIndex).Name
                    Case "ColSKU_Id"
                        _PackingItem_Id = grdItem.Rows(e.RowIndex).Cells("ColSKU_Id").Value.ToString
                        Call getSKU_Detail(_PackingItem_Id, e.RowIndex)
                End Select
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up an item status by id and writes the first match's ItemStatus_Index into the row's
    ''' cbo_ItemStatus cell. With no match the cell is left as it was, and errors are rethrown to
    ''' the caller.
    ''' </summary>
    Private Sub getItemStatus_To_LineItem(ByVal ItemStatus_Id As String, ByVal RowIndex As Integer)
        Dim _Domain As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.Select_ItemStatus_Detail)
        Dim _Dt As New DataTable
        Try
            _Domain.getItemStatus(ItemStatus_Id)
            _Dt = _Domain.DataTable
            If _Dt.Rows.Count > 0 Then
                grdItem.Rows(RowIndex).Cells("cbo_ItemStatus").Value = _Dt.Rows(0)("ItemStatus_Index").ToString
            End If
        Catch ex As Exception
            Throw ex
        Finally
            ' Both references are dropped whether the lookup succeeded or threw.
            _Domain = Nothing
            _Dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Fills one grid row from the first row of an ms_SKU detail lookup. Each cell pair keeps the
    ''' key in Tag and the display text in Value, for example ColSku_Package.Tag holds Package_Index
    ''' and its Value holds the package name. When the lookup finds nothing, ColIndex,
    ''' ColProductName and the package cell are blanked instead. Errors are rethrown so the calling
    ''' event handler shows them.
    ''' </summary>
    Private Sub getSKU_Detail(ByVal Sku_Id As String, ByVal RowIndex As Integer)
        Dim _Domain As New ms_SKU(ms_SKU.enuOperation_Type.Sku_Select_Detail)
        Dim _Dt As New DataTable
        Dim _Sku_Index As String = ""
        Dim _Package_Index As String = ""
        Dim _ColQuantity As String = ""
        Try
            _Domain.getSKU_Detail(Sku_Id)
            _Dt = _Domain.DataTable
            If _Dt.Rows.Count > 0 Then
                ' The detail number is one-based, so RowIndex 2 shows "3".
                grdItem.Rows(RowIndex).Cells("ColDetailNo").Value = (RowIndex + 1).ToString
                grdItem.Rows(RowIndex).Cells("ColProductName").Value = _Dt.Rows(0)("Str1").ToString
                grdItem.Rows(RowIndex).Cells("ColSku_Index").Value = _Dt.Rows(0)("SKU_Index").ToString
                ' ColSKU_Id keeps the SKU index in its Tag, so the key stays with the cell while
                ' Value shows the id.
                grdItem.Rows(RowIndex).Cells("ColSKU_Id").Tag = _Dt.Rows(0)("SKU_Index").ToString
                grdItem.Rows(RowIndex).Cells("ColSKU_Id").Value = _Dt.Rows(0)("SKU_Id").ToString
                ' ColUnit starts with the same package key and text as ColSku_Package. btnSave
                ' later reads ColUnit.Tag as the item's Package_Index.
                grdItem.Rows(RowIndex).Cells("ColSku_Package").Tag = _Dt.Rows(0)("Package_Index").ToString
                grdItem.Rows(RowIndex).Cells("ColSku_Package").Value = _Dt.Rows(0)("Package").ToString
                grdItem.Rows(RowIndex).Cells("ColUnit").Tag = _Dt.Rows(0)("Package_Index").ToString
                grdItem.Rows(RowIndex).Cells("ColUnit").Value = _Dt.Rows(0)("Package").ToString
                _Package_Index = _Dt.Rows(0)("Package_Index").ToString
                ' On a match _ColQuantity takes the SKU index just written to ColSku_Index, so the
                ' package step below runs for any SKU whose index is non-empty.
                _ColQuantity = grdItem.Rows(RowIndex).Cells("ColSku_Index").Value
            Else
                grdItem.Rows(RowIndex).Cells("ColIndex").Value = ""
                grdItem.Rows(RowIndex).Cells("ColProductName").Value = ""
                grdItem.Rows(RowIndex).Cells("ColSku_Package").Value = ""
                grdItem.Rows(RowIndex).Cells("ColSku_Package").Tag = ""
                ' On no match ColIndex was just set to "", so _ColQuantity is "" and the package
                ' step below is skipped.
                _ColQuantity = grdItem.Rows(RowIndex).Cells("ColIndex").Value
            End If
            If _ColQuantity <> "" Then
                ' Receives the SKU index held in _ColQuantity, the package index from the lookup
                ' (still "" when nothing matched) and the row.
                getSKU_Package(_ColQuantity, _Package_Index, RowIndex)

                ' After the package step, a non-empty ColIndex.Tag becomes both the unit text and
                ' the unit key. Otherwise both come from ColSku_Package.Tag, which holds the
                ' package index rather than the package name.
                If Not grdItem.Rows(RowIndex).Cells("ColIndex").Tag = "" Then
                    grdItem.Rows(RowIndex).Cells("ColUnit").Value = grdItem.Rows(RowIndex).Cells("ColIndex").Tag
                    grdItem.Rows(RowIndex).Cells("ColUnit").Tag = grdItem.Rows(RowIndex).Cells("ColIndex").Tag

                Else
                    grdItem.Rows(RowIndex).Cells("ColUnit").Value = grdItem.Rows(RowIndex).Cells("ColSku_Package").Tag
                    grdItem.Rows(RowIndex).Cells("ColUnit").Tag = grdItem.Rows(RowIndex).Cells("ColSku_Package").Tag
                End If
            End If
        Catch ex As Exception
            Throw ex
        Finally
            _Domain = Nothing
            _Dt = Nothing
        End Try
    End Sub
#End Region

#Region "บันทึก"
    ''' <summary>
    ''' Checks three things first, each with its own message: the grid must have more than one row
    ''' (message 2), and the customer (message 8) and SKU (message 30) ids must be filled. It then
    ''' builds the header, work-time rounds and items and saves them as a new document or an update.
    ''' A non-empty resulting _Packing_Index counts as success.
    ''' </summary>
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        Dim _Domain As New tb_Packing
        Dim _DomainItem As New tb_PackingItem
        Dim _PackingItem As New List(Of tb_PackingItem)
        Dim _DomainWT As New tb_Packing_WorkTime
        Dim _Mothed As PackingTransaction
        Dim _ListPWT As New List(Of tb_Packing_WorkTime)
        ' A grid of one row fails this check, which fits the item loop below leaving out the last
        ' grid row, so there would be nothing to save.
        If grdItem.Rows.Count - 1 = 0 Then
            W_Language.W_MSG_Information_ByIndex(2)
        Else
            If txtCustomer_Id.Text = "" Then
                W_Language.W_MSG_Information_ByIndex(8)
            Else
                If txtSku_Id.Text = "" Then
                    W_Language.W_MSG_Information_ByIndex(30)
                Else
                    Try
                        '-------------------- For Insert data to Table tb_Packing
                        With _Domain
                            .Packing_Index = Me._Packing_Index
                            .Packing_No = txtPacking_No.Text
                            ' The picker value is formatted to text and converted back with CDate
                            ' before being stored as Packing_date.
                            .Packing_date = CDate(Microsoft.VisualBasic.Format(dtpPacking_Date.Value, ""))
                            .Str1 = txtTime.Text
                            ' Customer and SKU keys come from the text boxes' Tag, not their
                            ' visible Text.
                            .Customer_Index = CStr(Me.txtCustomer_Id.Tag)
                            .Ref_No1 = Me.txtDocref1.Text
                            .Ref_No2 = Me.txtDocref2.Text
                            .comment = Me.txtComment.Text
                            .Sku_Index = CStr(Me.txtSku_Id.Tag)
                            ' CDbl throws on blank or non-numeric text in any of these boxes. The
                            ' Catch then shows the message and nothing is passed to
                            ' PackingTransaction.
                            .Qty_Product = CDbl(Me.txtNumproduct.Text)
                            .Weight = CDbl(Me.txtWeight.Text)
                            .Weight_Sum = CDbl(Me.txtWeightTotal.Text)
                            .VolumeX = CDbl(Me.txtValumeX.Text)
                            .VolumeY = CDbl(Me.txtValumeY.Text)
                            .VolumeZ = CDbl(Me.txtValumeZ.Text)
                            .Volume = CDbl(Me.txtValume.Text)
                            .Bom_Index = ""
                            .ProductValue = CDbl(Me.txtTotalValue.Text)
                            ' A combo box with no selection stores "" as its key instead of
                            ' leaving the property unset.
                            If Me.cboPackage.SelectedValue Is Nothing = True Then
                                .Package_Index = ""
                            Else
                                .Package_Index = Me.cboPackage.SelectedValue.ToString
                            End If
                            If Me.cboDocumentType.SelectedValue Is Nothing = True Then
                                .DocumentType_Index = ""
                            Else
                                .DocumentType_Index = Me.cboDocumentType.SelectedValue.ToString
                            End If
                            If Me.cboItemStatus.SelectedValue Is Nothing = True Then
                                .ItemStatus_Index = ""
                            Else
                                .ItemStatus_Index = Me.cboItemStatus.SelectedValue.ToString
                            End If

                            If Me.cboCurrency.SelectedValue Is Nothing = True Then
                                .CurrencyIndex = ""
                            Else
                                .CurrencyIndex = Me.cboCurrency.SelectedValue.ToString
                            End If

                            .Plot = Me.txtLot.Text
                            .MfgDate = Me.DtpMfgDate.Value.ToString
                            .ExpDate = Me.DtpExpDate.Value.ToString

                            .OrderIndex = ""
                            .OrderItemIndex = ""

                            ' Every save writes status 1. Cost stays False unless one of the
                            ' service-rate blocks below sets it.
                            .status = 1
                            .Cost = False

                            ' The cost fields all start at zero, so a header saved without a
                            ' service rate carries zeros for both the per-quantity and the
                            ' per-time figures.
                            .Type_Work = ""
                            .Qty_Work = CDbl("0")
                            .Cost_Perwork = CDbl("0")
                            .Cost_Worktotal = CDbl("0")
                            .House_Peremployee_Total = CDbl("0")
                            .House_Total = CDbl("0")
                            .Employee_Total = CInt("0")
                            .Cost_Time_Total = CDbl("0")

                            ' Per-quantity costing applies only when rbtNum and chkServiceRate are
                            ' both checked. It fills the work type, quantity, cost per work and
                            ' total cost from their boxes.
                            If rbtNum.Checked = True And chkServiceRate.Checked = True Then
                                .Cost = True
                                .Type_Work = txtTypeQuantity.Text
                                .Qty_Work = CDbl(txtNumQuantity.Text)
                                .Cost_Perwork = CDbl(txtCostperwork.Text)
                                .Cost_Worktotal = CDbl(txtCostworktotal.Text)
                            End If
                            ' Per-time costing fills the totals from the time panel's boxes as
                            ' mapped here. Employee_Total goes through CInt, so a fractional entry
                            ' is rounded.
                            If rbtTime.Checked = True And chkServiceRate.Checked = True Then
                                .Cost = True
                                .House_Peremployee_Total = CDbl(txtTimetotal.Text)
                                .House_Total = CDbl(txtNumEmtotal.Text)
                                .Employee_Total = CInt(txtHperEmtotal.Text)
                                .Cost_Time_Total = CDbl(txtCosttotal.Text)
                            End If

                        End With


                        '--------------------  For Insert data to Table tb_Packing_WorkTime
                        Dim i As Integer


                        Dim _CountData As Integer

                        _CountData = 3

                        ' The four lists run in parallel: position i of each holds round i+1's
                        ' time, employee count, hours per employee and cost box.
                        Dim _TimeWork As New List(Of TextBox)
                        Dim _Numem As New List(Of TextBox)
                        Dim _HperEm As New List(Of TextBox)
                        Dim _CostTotal As New List(Of TextBox)

                        _TimeWork.Add(txtTimework1)
                        _TimeWork.Add(txtTimework2)
                        _TimeWork.Add(txtTimework3)

                        _Numem.Add(txtNumEm1)
                        _Numem.Add(txtNumEm2)
                        _Numem.Add(txtNumEm3)

                        _HperEm.Add(txtHperEm1)
                        _HperEm.Add(txtHperEm2)
                        _HperEm.Add(txtHperEm3)

                        _CostTotal.Add(txtCosttotal1)
                        _CostTotal.Add(txtCosttotal2)
                        _CostTotal.Add(txtCosttotal3)

                        Dim _TDM = New tb_Packing_WorkTime
                        Dim _WorkTimeDoc = New tb_Packing_WorkTime


                        ' _DomainWT was just created, so this test checks its fresh
                        ' Packing_WorkTime_No. When that is blank, a new "PKW" document number is
                        ' drawn once and kept on _WorkTimeDoc, and every round record copies it.
                        If Trim(_DomainWT.Packing_WorkTime_No) = "" Then
                            'For Business
                            Dim _ADTran = New Sy_DocumentNumber
                            'For Business
                            _WorkTimeDoc.Packing_WorkTime_No = _ADTran.getAuto_DocumentNumber("PKW", "Packing_WorkTime_No", "tb_Packing_WorkTime")
                            _ADTran = Nothing
                        End If


                        Dim count As Integer

                        ' count starts at the number of stored indexes. For example, with two
                        ' stored indexes and rounds 1 and 3 filled, round 1 reuses
                        ' ListPW_Index(0), round 3 reuses ListPW_Index(1), and any further filled
                        ' round would draw a fresh index.
                        count = ListPW_Index.Count
                        ' There are exactly three rounds, one per row of boxes.
                        For i = 0 To 2

                            ' A time box reading exactly "0" or left blank skips its round.
                            If _TimeWork(i).Text = "0" = True OrElse Trim(_TimeWork(i).Text) = "" Then
                            Else

                                _DomainWT = New tb_Packing_WorkTime

                                If count = 0 Then

                                    Dim _ADTran = New Sy_AutoNumber
                                    ' A round with no stored index left gets a new
                                    ' Packing_WorkTime_Index from Sy_AutoNumber.
                                    _DomainWT.Packing_WorkTime_Index = _ADTran.getSys_Value("Packing_WorkTime_Index")
                                    _ADTran = Nothing


                                Else

                                    ' ListPW_Index is read in order, one stored index per saved
                                    ' round. count tracks how many remain.
                                    _DomainWT.Packing_WorkTime_Index = ListPW_Index(ListPW_Index.Count - count).ToString
                                    count = count - 1

                                End If

                                ' And binds before Or, so this reads as (per-quantity with service
                                ' rate) or (service rate off). In that case the round's four boxes
                                ' are reset to "0" on the form and the record stores zeros. With
                                ' the service rate on and rbtNum unchecked, the entered values are
                                ' kept.
                                If rbtNum.Checked = True And chkServiceRate.Checked = True Or chkServiceRate.Checked = False Then
                                    _TimeWork(i).Text = "0"
                                    _Numem(i).Text = "0"
                                    _HperEm(i).Text = "0"
                                    _CostTotal(i).Text = "0"
                                End If

                                _DomainWT.Packing_WorkTime_No = _WorkTimeDoc.Packing_WorkTime_No
                                ' Work_Round is one-based, matching the box set it came from.
                                _DomainWT.Work_Round = i + 1
                                _DomainWT.Work_house = CDbl(_TimeWork(i).Text)
                                ' CInt rounds a fractional employee count. Any non-numeric box in
                                ' the round throws and ends the save in the Catch.
                                _DomainWT.Employee_num = CInt(_Numem(i).Text)
                                _DomainWT.House_perEmployee = CDbl(_HperEm(i).Text)
                                _DomainWT.ServiceRate = CDbl(_CostTotal(i).Text)

                                _ListPWT.Add(_DomainWT)
                            End If
                        Next

                        '--------------------  For Insert data to Table tb_PackingItem 
                        Dim b As Integer
                        With grdItem
                            ' The last grid row is left out; with 4 rows, b runs 0 to 2.
                            For b = 0 To grdItem.Rows.Count - 2
                                _DomainItem = New tb_PackingItem
                                ' An item whose ColIndex is "" has no stored key yet and gets a
                                ' new PackingItem_Index from Sy_AutoNumber. Otherwise the existing
                                ' index is kept, so an update reuses it.
                                If .Rows(b).Cells("ColIndex").Value = "" Then
                                    Dim _ADTran = New Sy_AutoNumber
                                    _DomainItem.PackingItem_Index = _ADTran.getSys_Value("PackingItem_Index")
                                    _ADTran = Nothing
                                Else
                                    _DomainItem.PackingItem_Index = .Rows(b).Cells("ColIndex").Value.ToString
                                End If

                                If Not .Rows(b).Cells("ColSku_Index").Value Is Nothing Then
                                    _DomainItem.Sku_Index = .Rows(b).Cells("ColSku_Index").Value.ToString
                                End If

                                If Not .Rows(b).Cells("ColQty").Value Is Nothing Then
                                    _DomainItem.Qty = CDbl(.Rows(b).Cells("ColQty").Value.ToString)
                                End If

                                ' The test checks ColUnit's Value, but the stored key is taken
                                ' from its Tag, which getSKU_Detail sets alongside the text.
                                If Not .Rows(b).Cells("ColUnit").Value Is Nothing Then
                                    _DomainItem.Package_Index = .Rows(b).Cells("ColUnit").Tag.ToString
                                End If

                                If Not .Rows(b).Cells("ColComment").Value Is Nothing Then
                                    _DomainItem.comment = .Rows(b).Cells("ColComment").Value.ToString
                                End If

                                ' A comment cell holding Nothing is saved as "" rather than left
                                ' unset.
                                If .Rows(b).Cells("ColComment").Value Is Nothing = True Then
                                    _DomainItem.comment = ""
                                End If

                                If Not .Rows(b).Cells("cbo_ItemStatus").Value Is Nothing Then
                                    _DomainItem.ItemStatus_Index = .Rows(b).Cells("cbo_ItemStatus").Value.ToString
                                End If

                                ' The same rule applies to the status cell: Nothing becomes an
                                ' empty ItemStatus_Index.
                                If .Rows(b).Cells("cbo_ItemStatus").Value Is Nothing = True Then
                                    _DomainItem.ItemStatus_Index = ""
                                End If
                                _PackingItem.Add(_DomainItem)

                            Next

                        End With


                        '----------------------------------------------------------------------


                        Select Case Me.SaveType
                            ' For a new document the SaveData result becomes _Packing_Index
                            ' directly. An empty result is caught by the common check below and
                            ' shows message 2.
                            Case enuOperation_Type.ADDNEW
                                '--- ADDNew
                                _Mothed = New PackingTransaction(PackingTransaction.enuOperation_Type.ADDNEW, _Domain, _PackingItem, _ListPWT)
                                Me._Packing_Index = _Mothed.SaveData
                                _Mothed = Nothing

                            ' For an update an empty result shows message 2 and exits at once, so
                            ' _Packing_Index keeps its previous value and the buttons stay as they
                            ' were.
                            Case enuOperation_Type.UPDATE
                                '--- Update
                                _Mothed = New PackingTransaction(PackingTransaction.enuOperation_Type.UPDATE, _Domain, _PackingItem, _ListPWT)
                                Dim _Result As String = _Mothed.SaveData
                                _Mothed = Nothing
                                If _Result = "" Then
                                    W_Language.W_MSG_Information_ByIndex(2)
                                    Exit Sub
                                End If
                                Me._Packing_Index = _Result
                        End Select

                        ' Any SaveType that matches neither case skips the save, and the index
                        ' already on the form decides which message appears. On success save and
                        ' delete are locked and print is enabled, so the document is not saved
                        ' twice from this screen.
                        If Not Me._Packing_Index = "" Then
                            Me._Packing_Index = Me._Packing_Index
                            Me.btnSave.Enabled = False
                            Me.btnDelete.Enabled = False
                            Me.btnPrint.Enabled = True
                            W_Language.W_MSG_Information_ByIndex(1)
                            Exit Sub
                        Else
                            W_Language.W_MSG_Information_ByIndex(2)
                            Exit Sub

                        End If
                    Catch ex As Exception
                        ' The error text is shown. Since the lists were only built in memory,
                        ' nothing was passed to PackingTransaction unless SaveData itself threw.
                        W_Language.W_MSG_Error(ex.Message)
                        _PackingItem = Nothing

                    Finally
                        _PackingItem = Nothing
                    End Try
                End If
            End If
        End If
    End Sub
#End Region


    ''' <summary>
    ''' Closes the form. Any exception raised while closing is shown as an error message.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Computes volume as X*Y*Z, multiplied by the product count when that count is non-zero. For
    ''' example, 2, 3, 4 with count 5 gives 120, and with count 0 or blank it gives 24. Total weight
    ''' is count times unit weight: 5 and 1.5 give 7.5.
    ''' </summary>
    Private Sub btnCalculate_Click(sender As System.Object, e As System.EventArgs) Handles btnCalculate.Click
        Try
            Dim _X As Double = CDbl(Me.txtValumeX.Text)
            Dim _Y As Double = CDbl(Me.txtValumeY.Text)
            Dim _Z As Double = CDbl(Me.txtValumeZ.Text)
            Dim _Valume As Double
            ' Val reads a blank count as 0, so the volume falls back to X*Y*Z. The CDbl below then
            ' throws on the same blank text, leaving txtValume updated but txtWeightTotal
            ' unchanged.
            If (Val(Me.txtNumproduct.Text) <> 0) Then
                _Valume = _X * _Y * _Z * Val(Me.txtNumproduct.Text)
            Else
                _Valume = _X * _Y * _Z
            End If
            Me.txtValume.Text = CStr(_Valume)

            Dim _Num As Double
            _Num = CDbl(Me.txtNumproduct.Text)

            Dim _Weight As Double
            _Weight = CDbl(Me.txtWeight.Text)

            Dim TotalWeight As Double
            TotalWeight = (_Num * _Weight)
            Me.txtWeightTotal.Text = CStr(TotalWeight)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the SKU id cell of the row holding the current cell and leaves when it is empty.
    ''' Errors are rethrown to whoever raised the event.
    ''' </summary>
    Private Sub Select_Status(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If grdItem.Rows(grdItem.CurrentCellAddress.Y).Cells("ColSKU_Id").Value Is Nothing Then Exit Sub

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Per-quantity mode enables the work panel and disables the time panel. Clearing rbtTime
    ''' raises its CheckedChanged, but that handler only acts on a checked state, so the two
    ''' handlers do not call each other in a loop.
    ''' </summary>
    Private Sub rbtNum_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbtNum.CheckedChanged
        Try
            If rbtNum.Checked = True Then
                gbWork.Enabled = True
                gbInOut.Enabled = False
                rbtTime.Checked = False
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of rbtNum's handler: the time panel is enabled, the work panel disabled and rbtNum
    ''' cleared.
    ''' </summary>
    Private Sub rbtTime_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbtTime.CheckedChanged
        Try
            If rbtTime.Checked = True Then
                gbWork.Enabled = False
                gbInOut.Enabled = True
                rbtNum.Checked = False

            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each KeyPress handler passes its own box and the typed character to
    ''' CurrencyTextBox.CurrencyOnly. A True result sets Handled, which stops the key from reaching
    ''' the box.
    ''' </summary>
    Private Sub txtNumproduct_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumproduct.KeyPress
        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(Me.txtNumproduct, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtValumeX_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtValumeX.KeyPress
        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(Me.txtValumeX, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' From here on the handlers have no Try block, so an exception from CurrencyOnly goes up to
    ''' the caller instead of being shown as a message.
    ''' </summary>
    Private Sub txtValumeY_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtValumeY.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(Me.txtValumeY, e.KeyChar, True)
    End Sub

    Private Sub txtValumeZ_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtValumeZ.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(Me.txtValumeZ, e.KeyChar, True)
    End Sub

    Private Sub txtValume_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtValume.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(Me.txtValume, e.KeyChar, True)
    End Sub

    Private Sub txtNumQuantity_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumQuantity.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(Me.txtNumQuantity, e.KeyChar, True)
    End Sub

    Private Sub txtCostperwork_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCostperwork.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(Me.txtCostperwork, e.KeyChar, True)
    End Sub

    Private Sub txtCostworktotal_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCostworktotal.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(Me.txtCostworktotal, e.KeyChar, True)
    End Sub

    ''' <summary>
    ''' The work-time boxes share the same currency-only rule, which keeps their text within what
    ''' CDbl and CInt accept at save time.
    ''' </summary>
    Private Sub txtTimework1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtTimework1.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(Me.txtTimework1, e.KeyChar, True)
    End Sub

    Private Sub txtCosttotal2_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCosttotal2.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(Me.txtCosttotal2, e.KeyChar, True)
    End Sub

    Private Sub txtTimework3_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtTimework3.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(Me.txtTimework3, e.KeyChar, True)
    End Sub

    Private Sub txtNumEm3_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumEm3.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(Me.txtNumEm3, e.KeyChar, True)
    End Sub

    Private Sub txtHperEm3_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtHperEm3.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(Me.txtHperEm3, e.KeyChar, True)
    End Sub

    Private Sub txtCosttotal3_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCosttotal3.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(Me.txtCosttotal3, e.KeyChar, True)
    End Sub

    ''' <summary>
    ''' The time-panel total boxes use the same filter, so the per-time values saved by btnSave come
    ''' from currency-style input.
    ''' </summary>
    Private Sub txtTimetotal_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtTimetotal.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(Me.txtTimetotal, e.KeyChar, True)
    End Sub

    Private Sub txtNumEmtotal_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumEmtotal.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(Me.txtNumEmtotal, e.KeyChar, True)
    End Sub


    Private Sub txtHperEmtotal_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtHperEmtotal.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(Me.txtHperEmtotal, e.KeyChar, True)
    End Sub

    Private Sub txtCosttotal_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCosttotal.KeyPress
        e.Handled = CurrencyTextBox.CurrencyOnly(Me.txtCosttotal, e.KeyChar, True)
    End Sub

End Class
