' Saves a calculated daily storage-charge run and hands a one-row summary back to the form's
' caller. The Save button reads every row of the calculation grid and maps each row, field by
' field, into a svar_TransactionLocationBillingDaily record. It inserts the whole list in one
' SaveData call and then records the invoice's document reference for the chosen date range. When
' SaveData reports "PASS", a summary row is built from the grid's last row and the form's totals
' text boxes, and the form closes. The form's Calculate step must set _boolCalculate first, or
' nothing is saved.
Imports BelvaLia_Datalayer
Imports WMS_STD_Master.ValidateValueType
Imports WMS_STD_Master.W_Language
Imports WMS_STD_Formula
Partial Public Class frmStorageChargeDaily_Calculate
    Inherits System.Windows.Forms.Form

#Region "Button"

    ''' <summary>
    ''' Runs only after a calculation. It builds one record per grid row, saves them all in a single
    ''' insert, and on success fills _dtReturnValue before closing. Any exception is shown in a
    ''' message box, and the form stays open.
    ''' </summary>
    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Try
            ' _boolCalculate is the guard showing that the grid holds calculated rows. Without it,
            ' the save would copy whatever the grid currently shows.
            If _boolCalculate = False Then
                'กรุณาคำนวน ก่อนดำเนินการ
                W_MSG_Information_ByIndex("400031")
                Return
            End If

            Dim dtCalculate As New DataTable
            ' AcceptChanges ends pending row edits and drops rows marked Deleted from the
            ' collection. Reading a Deleted row's fields in the loop below would throw.
            CType(grdStorageCharge_Calculate.DataSource, DataTable).AcceptChanges()
            dtCalculate = grdStorageCharge_Calculate.DataSource

            Dim obj_tblTran As New svar_TransactionLocationBillingDaily
            Dim List_Tran As New List(Of svar_TransactionLocationBillingDaily)
            Dim dtCalculateMove As New DataTable
            Dim strResult As String = ""
            Dim strPallet_ID As String = ""

            CType(grdStorageCharge_Calculate.DataSource, DataTable).AcceptChanges()
            ' This is the same DataTable object as dtCalculate, because both are taken from the
            ' grid's DataSource.
            dtCalculateMove = grdStorageCharge_Calculate.DataSource

            Dim objAuto As New Sy_AutoNumber

            ' Each grid row becomes exactly one record, so a grid with N rows inserts N records.
            ' An empty grid produces an empty list.
            For Each drin As DataRow In dtCalculateMove.Rows
                obj_tblTran = New svar_TransactionLocationBillingDaily

                ' Every record takes a fresh key from the auto-number table before any field is
                ' copied. The keys are drawn one per row, in grid order.
                obj_tblTran.TransactionLocationBillingDaily_Index = objAuto.getSys_Value("TransactionLocationBillingDaily_Index")

                obj_tblTran.Invoice_Index = _Invoice_Index
                obj_tblTran.Transaction_Date = drin("add_Date")
                obj_tblTran.ServiceFee_Unit_Index = drin("ServiceFee_Unit_Index").ToString
                ' FormatNumber rounds to 4 decimals and returns text, so 12.34567 becomes
                ' "12.3457". It cannot convert a DBNull, so these columns need a value in every
                ' row. Otherwise the loop throws into the Catch before SaveData runs.
                obj_tblTran.Total_Qty_BF = FormatNumber(drin("Total_Qty_BF"), 4)
                obj_tblTran.Weight_BF = FormatNumber(drin("Weight_BF"), 4)
                obj_tblTran.Volume_BF = FormatNumber(drin("Volume_BF"), 4)
                obj_tblTran.Pallet_BF = FormatNumber(drin("Pallet_BF"), 4)
                obj_tblTran.Total_Qty_In = FormatNumber(drin("Total_Qty_In"), 4)
                obj_tblTran.Weight_In = FormatNumber(drin("Weight_In"), 4)
                obj_tblTran.Volume_In = FormatNumber(drin("Volume_In"), 4)
                obj_tblTran.Pallet_In = FormatNumber(drin("Pallet_In"), 4)
                obj_tblTran.Total_Qty_Out = FormatNumber(drin("Total_Qty_Out"), 4)
                obj_tblTran.Weight_Out = FormatNumber(drin("Weight_Out"), 4)
                obj_tblTran.Volume_Out = FormatNumber(drin("Volume_Out"), 4)
                obj_tblTran.Pallet_Out = FormatNumber(drin("Pallet_Out"), 4)
                obj_tblTran.Total_Qty_Bal = FormatNumber(drin("Total_Qty_Bal"), 4)
                obj_tblTran.Weight_Bal = FormatNumber(drin("Weight_Bal"), 4)
                obj_tblTran.Volume_Bal = FormatNumber(drin("Volume_Bal"), 4)
                obj_tblTran.Pallet_Bal = FormatNumber(drin("Pallet_Bal"), 4)
                obj_tblTran.Total_Qty_OverFlow = FormatNumber(drin("Total_Qty_OverFlow"), 4)
                obj_tblTran.Weight_OverFlow = FormatNumber(drin("Weight_OverFlow"), 4)
                obj_tblTran.Volume_OverFlow = FormatNumber(drin("Volume_OverFlow"), 4)
                obj_tblTran.Pallet_OverFlow = FormatNumber(drin("Pallet_OverFlow"), 4)
                obj_tblTran.OverFlow_Rental = FormatNumber(drin("OverFlow_Rental"), 4)
                obj_tblTran.OverFlow_Rental_Unit_Index = drin("OverFlow_Rental_Unit_Index").ToString
                obj_tblTran.Booking_Rental = FormatNumber(drin("Booking_Rental"), 4)
                obj_tblTran.Booking_Rental_Unit_Index = drin("Booking_Rental_Unit_Index").ToString
                obj_tblTran.Rental_Type = drin("Rental_Type")
                obj_tblTran.Description = drin("Description").ToString
                ' This value goes through its string form into CDbl, so the column must hold
                ' numeric text.
                obj_tblTran.RentalFix_Storage_Charge = CDbl(drin("RentalFix_Storage_Charge").ToString)
                obj_tblTran.Charge_Value = FormatNumber(drin("Charge_Value"), 4)
                obj_tblTran.Charge_Storage = drin("Charge_Storage")
                obj_tblTran.Storage_Charge = drin("Storage_Charge")
                obj_tblTran.Charge_Overflow = drin("Charge_Overflow")
                obj_tblTran.Overflow_Value = FormatNumber(drin("Overflow_Value"), 4)
                obj_tblTran.Charge_Overflow = drin("Charge_Overflow")
                obj_tblTran.Overflow_Charge = drin("Overflow_Charge")
                obj_tblTran.ServiceChargeGroup_Index = drin("ServiceChargeGroup_Index").ToString
                obj_tblTran.StorageDay = drin("StorageDay")
                obj_tblTran.StorageGroupDay = drin("StorageGroupDay")
                ' The free-day and charge-breakdown columns go through
                ' IsNullOrEmptyOrDBNullOrNothingGetData with Double as the target type, not
                ' through FormatNumber.
                obj_tblTran.FreeDay = IsNullOrEmptyOrDBNullOrNothingGetData(drin("FreeDay"), GetType(Double))
                obj_tblTran.Total_Qty_FreeDay = IsNullOrEmptyOrDBNullOrNothingGetData(drin("Total_Qty_FreeDay"), GetType(Double))
                obj_tblTran.Weight_FreeDay = IsNullOrEmptyOrDBNullOrNothingGetData(drin("Weight_FreeDay"), GetType(Double))
                obj_tblTran.Volume_FreeDay = IsNullOrEmptyOrDBNullOrNothingGetData(drin("Volume_FreeDay"), GetType(Double))
                obj_tblTran.Pallet_FreeDay = IsNullOrEmptyOrDBNullOrNothingGetData(drin("Pallet_FreeDay"), GetType(Double))
                obj_tblTran.Charge_Value_BF = IsNullOrEmptyOrDBNullOrNothingGetData(drin("Charge_Value_BF"), GetType(Double))
                obj_tblTran.Charge_Value_IN_GroupCalendaDay = IsNullOrEmptyOrDBNullOrNothingGetData(drin("Charge_Value_IN_GroupCalendaDay"), GetType(Double))
                obj_tblTran.Charge_Value_StorageDay = IsNullOrEmptyOrDBNullOrNothingGetData(drin("Charge_Value_StorageDay"), GetType(Double))

                obj_tblTran.RT_BF = FormatNumber(drin("RT_BF"), 4)
                obj_tblTran.RT_In = FormatNumber(drin("RT_In"), 4)
                obj_tblTran.RT_Out = FormatNumber(drin("RT_Out"), 4)
                obj_tblTran.RT_Bal = FormatNumber(drin("RT_Bal"), 4)
                obj_tblTran.RT_Charge = FormatNumber(drin("RT_Charge"), 4)
                obj_tblTran.RT_OverFlow = FormatNumber(drin("RT_OverFlow"), 4)
                obj_tblTran.OverFlow_Rental_Unit_Charge_Index = drin("OverFlow_Rental_Unit_Charge_Index").ToString
                ' _Minimumrate is a form-level value, so every record in this run gets the same
                ' minimum charge.
                obj_tblTran.Minimum_StorageCharge = _Minimumrate
                '#Overflow_Value_Daily
                obj_tblTran.Total_Qty_Overflow_BF = FormatNumber(drin("Total_Qty_Overflow_BF"), 4)
                obj_tblTran.Weight_Overflow_BF = FormatNumber(drin("Weight_Overflow_BF"), 4)
                obj_tblTran.Volume_Overflow_BF = FormatNumber(drin("Volume_Overflow_BF"), 4)
                obj_tblTran.RT_Overflow_BF = FormatNumber(drin("RT_Overflow_BF"), 4)
                obj_tblTran.Pallet_Overflow_BF = FormatNumber(drin("Pallet_Overflow_BF"), 4)

                obj_tblTran.Total_Qty_Overflow_IN = FormatNumber(drin("Total_Qty_Overflow_IN"), 4)
                obj_tblTran.Weight_Overflow_IN = FormatNumber(drin("Weight_Overflow_IN"), 4)
                obj_tblTran.Volume_Overflow_IN = FormatNumber(drin("Volume_Overflow_IN"), 4)
                obj_tblTran.RT_Overflow_IN = FormatNumber(drin("RT_Overflow_IN"), 4)
                obj_tblTran.Pallet_Overflow_IN = FormatNumber(drin("Pallet_Overflow_IN"), 4)

                obj_tblTran.Total_Qty_Overflow_OUT = FormatNumber(drin("Total_Qty_Overflow_OUT"), 4)
                obj_tblTran.Weight_Overflow_OUT = FormatNumber(drin("Weight_Overflow_OUT"), 4)
                obj_tblTran.Volume_Overflow_OUT = FormatNumber(drin("Volume_Overflow_OUT"), 4)
                obj_tblTran.RT_Overflow_OUT = FormatNumber(drin("RT_Overflow_OUT"), 4)
                obj_tblTran.Pallet_Overflow_OUT = FormatNumber(drin("Pallet_Overflow_OUT"), 4)

                obj_tblTran.Total_Qty_Overflow_BAL = FormatNumber(drin("Total_Qty_Overflow_BAL"), 4)
                obj_tblTran.Weight_Overflow_BAL = FormatNumber(drin("Weight_Overflow_BAL"), 4)
                obj_tblTran.Volume_Overflow_BAL = FormatNumber(drin("Volume_Overflow_BAL"), 4)
                obj_tblTran.RT_Overflow_BAL = FormatNumber(drin("RT_Overflow_BAL"), 4)
                obj_tblTran.Pallet_Overflow_BAL = FormatNumber(drin("Pallet_Overflow_BAL"), 4)
                obj_tblTran.Overflow_Value_BF = FormatNumber(drin("Overflow_Value_BF"), 4)
                obj_tblTran.Overflow_Value_IN_GroupCalendaDay = FormatNumber(drin("Overflow_Value_IN_GroupCalendaDay"), 4)
                obj_tblTran.Overflow_Value_StorageDay = FormatNumber(drin("Overflow_Value_StorageDay"), 4)

                List_Tran.Add(obj_tblTran)
            Next

            ' The Insert operation type and the complete list are passed together. All rows go to
            ' SaveData in one call, not one call per row.
            Dim objTransaction As New svar_TransactionLocationBillingDaily(svar_TransactionLocationBillingDaily.enuOperation_Type.Insert, List_Tran)

            strResult = objTransaction.SaveData
            ' Both dates are formatted with the invariant culture as yyyy/MM/dd. A user's Thai
            ' culture would otherwise produce a Buddhist-era year. This call sits before the
            ' result check, so it runs whatever SaveData returns.
            objTransaction.Insert_Invoice_DocReference(_Invoice_Index, _Customer_Index, dtpBegindate.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture), dtpEndDate.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture), _DtDocRefCharge)
            ' SaveData signals success with the exact text "PASS". Any other text is treated as
            ' the error message and shown below.
            If strResult = "PASS" Then
                'ทำรายการสำเร็จ
                W_MSG_Information_ByIndex("1")

                ' A new table replaces any earlier _dtReturnValue, and it is filled only on this
                ' success path. It has ten columns and receives exactly one row.
                _dtReturnValue = New DataTable
                _dtReturnValue.Columns.Add("Servicecharge_Index", GetType(String))
                _dtReturnValue.Columns.Add("Servicecharge_desc", GetType(String))
                _dtReturnValue.Columns.Add("ServiceChargeGroup_Index", GetType(String))
                _dtReturnValue.Columns.Add("ServiceChargeGroup_desc", GetType(String))
                _dtReturnValue.Columns.Add("Remark", GetType(String))
                _dtReturnValue.Columns.Add("Total_Qty", GetType(Double))
                _dtReturnValue.Columns.Add("Weight", GetType(Double))
                _dtReturnValue.Columns.Add("Volume", GetType(Double))
                _dtReturnValue.Columns.Add("UnitPrice", GetType(Double))
                _dtReturnValue.Columns.Add("Amount", GetType(Double))


                Dim dtSummary As New DataTable
                CType(grdStorageCharge_Calculate.DataSource, DataTable).AcceptChanges()
                dtSummary = grdStorageCharge_Calculate.DataSource
                Dim drReturnSum As DataRow
                drReturnSum = _dtReturnValue.NewRow
                ' The summary reads the grid's last row. With an empty grid this index is -1,
                ' Rows(-1) throws, and the Catch shows the error after the records were already
                ' saved.
                Dim inList As Integer = dtSummary.Rows.Count - 1
                drReturnSum("Servicecharge_Index") = dtSummary.Rows(inList)("Servicecharge_Index").ToString
                drReturnSum("Servicecharge_desc") = dtSummary.Rows(inList)("Servicecharge_desc").ToString
                drReturnSum("ServiceChargeGroup_Index") = dtSummary.Rows(inList)("ServiceChargeGroup_Index").ToString
                drReturnSum("ServiceChargeGroup_desc") = dtSummary.Rows(inList)("ServiceChargeGroup_desc").ToString
                ' Total_Qty comes from the txtCharge box, not from the grid. Weight and Volume
                ' come from the last row's brought-forward columns.
                drReturnSum("Total_Qty") = FormatNumber(CDbl(txtCharge.Text), 4)
                drReturnSum("Weight") = FormatNumber(dtSummary.Rows(inList)("Weight_BF"), 4)
                drReturnSum("Volume") = FormatNumber(dtSummary.Rows(inList)("Volume_BF"), 4)
                ' When txtRental_Fix is not numeric, UnitPrice, Amount and Remark stay DBNull in
                ' the summary row.
                If IsNumeric(txtRental_Fix.Text) Then
                    ' A fixed rental of zero or less means the storage rate applies. The unit
                    ' price is then txtCharge_Storage, and Amount is the summary total rounded to
                    ' 2 decimals.
                    If CDbl(txtRental_Fix.Text) <= 0 Then
                        drReturnSum("UnitPrice") = FormatNumber(CDbl(txtCharge_Storage.Text), 4)
                        drReturnSum("Amount") = FormatNumber(txtSummaryCharge.Text, 2)
                        drReturnSum("Remark") = "Storage Charge"
                    Else
                        ' With a positive fixed rental, no unit rate applies, so UnitPrice is 0.
                        ' Amount still comes from txtSummaryCharge.
                        drReturnSum("UnitPrice") = 0
                        drReturnSum("Amount") = FormatNumber(txtSummaryCharge.Text, 2)
                        drReturnSum("Remark") = "Rental Charge"
                    End If
                End If

                _dtReturnValue.Rows.Add(drReturnSum)

                ' Disabling Save before closing blocks a second click from inserting the same rows
                ' again while the form is still shown.
                btnSave.Enabled = False
                Me.Close()
            Else
                'ทำรายการล้มเหลว
                W_MSG_Error(strResult)
                Exit Sub
            End If

        Catch ex As Exception
            ' Exceptions raised while mapping rows or building the summary end up here.
            W_MSG_Error(ex.Message)
        End Try
    End Sub
#End Region

End Class
