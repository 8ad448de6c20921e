' Loads the daily service-charge rows of one invoice into a grid, lines them up against existing
' other-charge rows, flags the dates whose billed measure differs from the inbound or outbound
' measure, and saves the adjusted rows back. btn_Show_Storage fills the grid, using the picker
' dialog's choice to filter DtOtherCharge. SetColor then sets the IsAdjust flag and the red date
' colour, and btnAutoAdjust keeps only the flagged rows and recomputes Charge and Amount.
' btnSave_Click sends every remaining row in a single update call. The direction combo decides
' whether the *_IN or the *_OUT grid columns are compared and copied, and changing it re-runs
' SetColor.
Imports BelvaLia_Datalayer
Imports WMS_STD_Master
Imports WMS_STD_Formula

Imports WMS_STD_RENLARIA_Report

''' <summary>
''' Works as a dialog: the caller sets Invoice_Index and DtOtherCharge before use, and boolConfirm
''' turns True only after a save completes, so a save can be told apart from closing with btnExit.
''' </summary>
Public Class frmInvoice_AdjustOtherCharge
    Private _Customer_Index As String = ""
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Invoice key passed to the picker dialog and to getServiceCharge_Invoice; it must be set
    ''' before btn_Show_Storage is pressed.
    ''' </summary>
    Private _Invoice_Index As String = ""
    Public Property Invoice_Index() As String
        Get
            Return _Invoice_Index
        End Get
        Set(ByVal Value As String)
            _Invoice_Index = Value
        End Set
    End Property
    ''' <summary>
    ''' Written only in btnSave_Click, after the update call returns without an exception.
    ''' </summary>
    Private _boolConfirm As Boolean = False
    Public ReadOnly Property boolConfirm() As Boolean
        Get
            Return _boolConfirm
        End Get
    End Property
    ''' <summary>
    ''' Existing charge rows, filtered in btn_Show_Storage by ServiceCharge_Index,
    ''' ServiceChargeGroup_Index and UnitPrice. They must also carry Transaction_Date, the five
    ''' measure columns, Charge_Value and Amount, or the copy loop throws and the error message is
    ''' shown.
    ''' </summary>
    Private _DtOtherCharge As New DataTable
    Public Property DtOtherCharge() As DataTable
        Get
            Return _DtOtherCharge
        End Get
        Set(ByVal Value As DataTable)
            _DtOtherCharge = Value
        End Set
    End Property

    Private Sub frmInvoice_AdjustOtherCharge_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Only designer columns appear in the grid, and the handlers read cells by name
            ' ("Use", "IsAdjust", "Total_Qty_IN", "Col_InvoiceOtherCharge_Index" and so on), so
            ' those grid columns must exist under exactly those names.
            Me.grdStorageCharge.AutoGenerateColumns = False
            ' Starts on index 0, the inbound side, which SetColor and btnAutoAdjust treat as the
            ' default comparison.
            Me.cboTransactionIN_OUT.SelectedIndex = 0

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Hides all ten measure columns, then shows the five for the chosen direction: index 0 shows
    ''' the *_In set, index 1 shows the *_Out set, and any other index, such as -1 with nothing
    ''' selected, leaves all ten hidden.
    ''' </summary>
    Private Sub cboTransactionIN_OUT_SelectionChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTransactionIN_OUT.SelectedValueChanged
        Try
            Dim b As Boolean = False
            Me.Total_Qty_In.Visible = b
            Me.Weight_In.Visible = b
            Me.Volume_In.Visible = b
            Me.RT_In.Visible = b
            Me.Pallet_In.Visible = b

            Me.Total_Qty_Out.Visible = b
            Me.Weight_Out.Visible = b
            Me.Volume_Out.Visible = b
            Me.RT_Out.Visible = b
            Me.Pallet_Out.Visible = b

            Select Case cboTransactionIN_OUT.SelectedIndex
                Case 0
                    b = True
                    Me.Total_Qty_In.Visible = b
                    Me.Weight_In.Visible = b
                    Me.Volume_In.Visible = b
                    Me.RT_In.Visible = b
                    Me.Pallet_In.Visible = b

                    Me.Total_Qty_Out.Visible = Not b
                    Me.Weight_Out.Visible = Not b
                    Me.Volume_Out.Visible = Not b
                    Me.RT_Out.Visible = Not b
                    Me.Pallet_Out.Visible = Not b
                Case 1
                    b = True
                    Me.Total_Qty_In.Visible = Not b
                    Me.Weight_In.Visible = Not b
                    Me.Volume_In.Visible = Not b
                    Me.RT_In.Visible = Not b
                    Me.Pallet_In.Visible = Not b

                    Me.Total_Qty_Out.Visible = b
                    Me.Weight_Out.Visible = b
                    Me.Volume_Out.Visible = b
                    Me.RT_Out.Visible = b
                    Me.Pallet_Out.Visible = b
                Case Else
                    b = False
                    Me.Total_Qty_In.Visible = b
                    Me.Weight_In.Visible = b
                    Me.Volume_In.Visible = b
                    Me.RT_In.Visible = b
                    Me.Pallet_In.Visible = b

                    Me.Total_Qty_Out.Visible = b
                    Me.Weight_Out.Visible = b
                    Me.Volume_Out.Visible = b
                    Me.RT_Out.Visible = b
                    Me.Pallet_Out.Visible = b
            End Select


            ' The comparison side depends on the direction, so the IsAdjust flags and colours are
            ' rebuilt here; with an empty grid the loop does nothing.
            SetColor()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Prepares a loaded table in place and returns the same instance. It keys the rows by
    ''' Transaction_Date so Rows.Find works, and adds any missing working column with the type
    ''' shown; columns that already exist keep their own type and data.
    ''' </summary>
    Private Function SetColumnDatatable(ByVal DtStorageCharge As DataTable) As DataTable
        Try

            ' One row per date is required: setting the key throws if the loaded rows repeat a
            ' date or hold a null date, and the exception reaches the Show handler's message box.
            DtStorageCharge.PrimaryKey = New DataColumn() {DtStorageCharge.Columns("Transaction_Date")}
            If Not DtStorageCharge.Columns.Contains("Total_Qty") = True Then
                DtStorageCharge.Columns.Add("Total_Qty", GetType(Double))
            End If
            If Not DtStorageCharge.Columns.Contains("Weight") = True Then
                DtStorageCharge.Columns.Add("Weight", GetType(Double))
            End If

            If Not DtStorageCharge.Columns.Contains("Volume") = True Then
                DtStorageCharge.Columns.Add("Volume", GetType(Double))
            End If

            If Not DtStorageCharge.Columns.Contains("RT") = True Then
                DtStorageCharge.Columns.Add("RT", GetType(Double))
            End If

            If Not DtStorageCharge.Columns.Contains("Pallet") = True Then
                DtStorageCharge.Columns.Add("Pallet", GetType(Double))
            End If

            If Not DtStorageCharge.Columns.Contains("Charge") = True Then
                DtStorageCharge.Columns.Add("Charge", GetType(Double))
            End If

            If Not DtStorageCharge.Columns.Contains("ServiceChargeGroup_Index") = True Then
                DtStorageCharge.Columns.Add("ServiceChargeGroup_Index", GetType(String))
            End If
            If Not DtStorageCharge.Columns.Contains("ServiceFee_Unit_Index") = True Then
                DtStorageCharge.Columns.Add("ServiceFee_Unit_Index", GetType(String))
            End If

            If Not DtStorageCharge.Columns.Contains("Charge_Value") = True Then
                DtStorageCharge.Columns.Add("Charge_Value", GetType(Double))
            End If

            If Not DtStorageCharge.Columns.Contains("UnitPrice") = True Then
                DtStorageCharge.Columns.Add("UnitPrice", GetType(Double))
            End If

            If Not DtStorageCharge.Columns.Contains("MinimumRate") = True Then
                DtStorageCharge.Columns.Add("MinimumRate", GetType(Double))
            End If

            If Not DtStorageCharge.Columns.Contains("Amount") = True Then
                DtStorageCharge.Columns.Add("Amount", GetType(Double))
            End If
            If Not DtStorageCharge.Columns.Contains("Use") = True Then
                DtStorageCharge.Columns.Add("Use", GetType(Boolean))
            End If
            If Not DtStorageCharge.Columns.Contains("IsAdjust") = True Then
                DtStorageCharge.Columns.Add("IsAdjust", GetType(Boolean))
            End If

            Return DtStorageCharge
        Catch ex As Exception

            ' Rethrown so the calling click handler shows the message.
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Runs the picker dialog first, then always reloads the invoice's charge rows from the data
    ''' layer, which discards earlier grid edits. Only a confirmed pick goes on to overlay the
    ''' matching other-charge values.
    ''' </summary>
    Private Sub btn_Show_Storage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Show_Storage.Click
        Try
            ' Picker in STORAGEANDHANDLINGCHARGE mode; row 0 of its dtReturnData supplies the
            ' filter keys and the MinimumRate used below.
            Dim frmSelect As New frmInvoice_AdjustOtherChargeItem(frmInvoice_AdjustOtherChargeItem.enuOperation_Type.STORAGEANDHANDLINGCHARGE)
            frmSelect.Invoice_Index = Me._Invoice_Index
            frmSelect.ShowDialog()
            Dim ClsTb As New tb_InvoiceItem
            Dim dt As DataTable

            dt = ClsTb.getServiceCharge_Invoice(Me._Invoice_Index)
            dt = SetColumnDatatable(dt)

            ' Bound before the empty and confirm checks, so a cancelled pick still leaves the
            ' freshly loaded rows in the grid, with the working columns added but not reset.
            Me.grdStorageCharge.DataSource = dt

            If dt.Rows.Count = 0 Then
                W_Language.W_MSG_Information("ไม่มีการคิดเงิน Daily Charge")
                Exit Sub
            End If

            ' Without a confirmed pick the rows stay as loaded and SetColor is not run.
            If Not frmSelect.boolConfirm = True Then
                Exit Sub
            End If

            Dim sFilter As String = ""
            ' Only the first returned row is used. With group G, charge C and price 12.5, the
            ' filter is ServiceCharge_Index='C' AND ServiceChargeGroup_Index='G' AND
            ' UnitPrice='12.5', and DataTable.Select converts the quoted price to the column's
            ' type for the comparison.
            sFilter = "ServiceCharge_Index='" & frmSelect.dtReturnData.Rows(0).Item("ServiceCharge_Index").ToString & "'" & _
            " AND ServiceChargeGroup_Index='" & frmSelect.dtReturnData.Rows(0).Item("ServiceChargeGroup_Index").ToString & "'" & _
            " AND UnitPrice='" & frmSelect.dtReturnData.Rows(0).Item("UnitPrice").ToString & "'"

            Dim dRs As DataRow()

            dRs = _DtOtherCharge.Select(sFilter)

            ' Clears every row to zero and Use=False first, so only dates found in DtOtherCharge
            ' count as used; SetColor skips unused rows.
            For Each drrow As DataRow In dt.Rows

                drrow("Total_Qty") = 0
                drrow("Volume") = 0
                drrow("Weight") = 0
                drrow("Pallet") = 0
                drrow("RT") = 0

                drrow("ServiceChargeGroup_Index") = ""
                drrow("Charge") = 0
                drrow("UnitPrice") = 0
                drrow("MinimumRate") = 0
                drrow("Amount") = 0

                drrow("Use") = False
                drrow("IsAdjust") = False
            Next

            For Each drRs_dt As DataRow In dRs
                ' Matches by Transaction_Date through the primary key set in SetColumnDatatable.
                Dim dr As DataRow = dt.Rows.Find(drRs_dt("Transaction_Date"))

                ' BeginEdit/EndEdit group the field changes so each row commits them as one edit.
                dr.BeginEdit()
                ' FormatNumber rounds before the value is stored back into the Double column, to 4
                ' decimals here (for example 2.345678 becomes 2.3457) and to 2 for UnitPrice and
                ' Amount.
                dr("Total_Qty") = FormatNumber(drRs_dt("Total_Qty"), 4)
                dr("Volume") = FormatNumber(drRs_dt("Volume"), 4)
                dr("Weight") = FormatNumber(drRs_dt("Weight"), 4)


                dr("Pallet") = FormatNumber(drRs_dt("Pallet"), 4)
                dr("RT") = FormatNumber(drRs_dt("RT"), 4)
                ' The grid's Charge column is fed from the source's Charge_Value column.
                dr("Charge") = FormatNumber(drRs_dt("Charge_Value"), 4)
                dr("UnitPrice") = FormatNumber(drRs_dt("UnitPrice"), 2)
                dr("Amount") = FormatNumber(drRs_dt("Amount"), 2)
                dr("ServiceChargeGroup_Index") = drRs_dt("ServiceChargeGroup_Index").ToString
                ' The same MinimumRate from the picker goes to every matched date.
                dr("MinimumRate") = FormatNumber(frmSelect.dtReturnData.Rows(0).Item("MinimumRate"), 2)

                ' Marks the date as part of the selected charge, so SetColor checks it.
                dr("Use") = True
                dr.EndEdit()
            Next
            SetColor()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' For each used row, looks up the service-fee unit of the row's charge group, writes it into
    ''' the ServiceFee_Unit_Index cell, then compares the billed measure for that unit with the
    ''' inbound (index 0) or outbound (index 1) measure. A difference paints the date red and sets
    ''' IsAdjust True; equality restores grey and clears it. With any other direction index, the
    ''' unit is still written but the flags are left alone.
    ''' </summary>
    Private Sub SetColor()
        Try

            Dim IsData As Boolean = False

            Dim sFilter_ServiceFee As String = ""
            Dim DtSerVicefee_Unit As New DataTable
            Dim ClsSerVice As New svar_Handling
            Dim i As Integer
            Dim row As DataGridViewRow

            'เช็ค ServicefeeUnit
            For i = 0 To Me.grdStorageCharge.RowCount - 1
                row = Me.grdStorageCharge.Rows(i)
                IsData = False

                If row.Cells("Use").Value = True Then

                    ' Single quotes in the group key are doubled so the key stays inside the
                    ' quoted filter value; the fragment starts with " and ".
                    sFilter_ServiceFee = " and ServiceChargeGroup_index ='" & row.Cells("ServiceChargeGroup_Index").Value.ToString().Replace("'", "''") & "'"
                    ClsSerVice.getServiceHandling(sFilter_ServiceFee)
                    DtSerVicefee_Unit = ClsSerVice.GetDataTable
                    If DtSerVicefee_Unit.Rows.Count > 0 Then
                        ' A unit value of "-11" sends the row to the Str7 column for its unit;
                        ' when the lookup returns no rows, the unit defaults to "1".
                        If DtSerVicefee_Unit.Rows(0).Item("ServiceFee_Unit_Index").ToString() = "-11" Then
                            row.Cells("ServiceFee_Unit_Index").Value = DtSerVicefee_Unit.Rows(0).Item("Str7").ToString()
                        Else
                            row.Cells("ServiceFee_Unit_Index").Value = DtSerVicefee_Unit.Rows(0).Item("ServiceFee_Unit_Index").ToString()
                        End If
                    Else
                        row.Cells("ServiceFee_Unit_Index").Value = "1"
                    End If

                    Select Case cboTransactionIN_OUT.SelectedIndex
                        Case 0
                            ' The cell value is an Object compared late-bound against string
                            ' labels. Units 1, 2, 3, 4 and 9 choose Total_Qty, Weight, Volume, RT
                            ' and Pallet, and any other unit falls back to Total_Qty. For example,
                            ' unit "2" with Weight_IN 500 and Weight 480 sets IsData, so the row
                            ' turns red with IsAdjust True.
                            Select Case row.Cells("ServiceFee_Unit_Index").Value

                                Case "1" 'ระบบจะคิดเงินตามจำนวน
                                    If Not row.Cells("Total_Qty_IN").Value = row.Cells("Total_Qty").Value Then
                                        IsData = True
                                    End If

                                Case "2" 'ระบบจะคิดเงินตามน้ำหนัก
                                    If Not row.Cells("Weight_IN").Value = row.Cells("Weight").Value Then
                                        IsData = True
                                    End If

                                Case "3" 'ระบบจะคิดเงินตามปริมาตร

                                    If Not row.Cells("Volume_IN").Value = row.Cells("Volume").Value Then
                                        IsData = True
                                    End If

                                Case "4" 'ระบบจะคิดเงินตาม Revenue Ton
                                    If Not row.Cells("RT_IN").Value = row.Cells("RT").Value Then
                                        IsData = True
                                    End If

                                Case "9" 'ระบบจะคิดเงินตามพาเลท
                                    If Not row.Cells("Pallet_IN").Value = row.Cells("Pallet").Value Then
                                        IsData = True
                                    End If

                                Case Else  '   จำนวน

                                    If Not row.Cells("Total_Qty_IN").Value = row.Cells("Total_Qty").Value Then
                                        IsData = True
                                    End If


                            End Select

                            If IsData Then
                                row.Cells("Transaction_Date").Style.BackColor = Color.Red
                                row.Cells("IsAdjust").Value = True
                            Else
                                ' RGB 224,224,224 is the neutral grey used for rows that need no
                                ' adjustment.
                                row.Cells("Transaction_Date").Style.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
                                row.Cells("IsAdjust").Value = False
                            End If

                        Case 1

                            ' Same unit-to-measure mapping as the inbound branch, compared against
                            ' the *_OUT cells.
                            Select Case row.Cells("ServiceFee_Unit_Index").Value

                                Case "1" 'ระบบจะคิดเงินตามจำนวน
                                    If Not row.Cells("Total_Qty_OUT").Value = row.Cells("Total_Qty").Value Then
                                        IsData = True
                                    End If

                                Case "2" 'ระบบจะคิดเงินตามน้ำหนัก
                                    If Not row.Cells("Weight_OUT").Value = row.Cells("Weight").Value Then
                                        IsData = True
                                    End If

                                Case "3" 'ระบบจะคิดเงินตามปริมาตร

                                    If Not row.Cells("Volume_OUT").Value = row.Cells("Volume").Value Then
                                        IsData = True
                                    End If

                                Case "4" 'ระบบจะคิดเงินตาม Revenue Ton
                                    If Not row.Cells("RT_OUT").Value = row.Cells("RT").Value Then
                                        IsData = True
                                    End If

                                Case "9" 'ระบบจะคิดเงินตามพาเลท
                                    If Not row.Cells("Pallet_OUT").Value = row.Cells("Pallet").Value Then
                                        IsData = True
                                    End If

                                Case Else  '   จำนวน
                                    If Not row.Cells("Total_Qty_OUT").Value = row.Cells("Total_Qty").Value Then
                                        IsData = True
                                    End If


                            End Select

                            If IsData Then
                                row.Cells("Transaction_Date").Style.BackColor = Color.Red
                                row.Cells("IsAdjust").Value = True
                            Else
                                row.Cells("Transaction_Date").Style.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
                                row.Cells("IsAdjust").Value = False
                            End If

                    End Select
                Else
                    ' Unused rows are only recoloured; their IsAdjust value is left as it was,
                    ' which after a confirmed Show is False.
                    row.Cells("Transaction_Date").Style.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
                End If
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Deletes each selected row from the store through InvOCTransaction, then removes it from the
    ''' grid. Because the grid is bound, removal also marks the underlying DataRow deleted, and the
    ''' AcceptChanges call in btnSave_Click later drops it for good.
    ''' </summary>
    Private Sub btn_Del_OC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Del_OC.Click
        Try

            If Me.grdStorageCharge.Rows.Count > 0 Then
                Dim iCount As Integer = Me.grdStorageCharge.Rows.GetRowCount(DataGridViewElementStates.Selected)

                If iCount > 0 Then
                    If W_Language.W_MSG_Confirm("ท่านต้องการลบรายการตามที่เลือก ใช่หรือไม่ ") = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If


                    ' Walks from the end because each RemoveAt shrinks SelectedRows; counting down
                    ' keeps every index in range.
                    For index As Integer = iCount - 1 To 0 Step -1
                        Dim rowIndex As Integer = Me.grdStorageCharge.SelectedRows(index).Index
                        ' Null, DBNull or empty cell values are normalised to a string before
                        ' being used as the delete key.
                        Dim istrIndex As String = _
                        Convert.ToString(ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(Me.grdStorageCharge.Rows(rowIndex).Cells("Col_InvoiceOtherCharge_Index").Value, GetType(String)))
                        ' Each row is deleted in its own call, so a failure part-way leaves
                        ' earlier deletions done and later rows untouched, and the handler shows
                        ' the message.
                        Dim clsinv As New InvOCTransaction(InvOCTransaction.enuOperation_Type.DELETE)
                        clsinv.DeleteItem(istrIndex)
                        Me.grdStorageCharge.Rows.RemoveAt(rowIndex)
                    Next

                End If
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Removes every row not flagged by SetColor, then for each flagged row copies the direction's
    ''' measures into the billed columns, takes the measure named by the unit code as Charge, and
    ''' sets Amount = Charge × UnitPrice. For example, unit "4" with RT_Out 3.5 and UnitPrice 120 on
    ''' the outbound side gives Charge 3.5 and Amount 420.
    ''' </summary>
    Private Sub btnAutoAdjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoAdjust.Click
        Try

            If Me.grdStorageCharge.RowCount = 0 Then
                Exit Sub
            End If

            ' Bottom-up so that RemoveAt does not shift rows not yet visited.
            For i As Integer = Me.grdStorageCharge.RowCount - 1 To 0 Step -1
                If Me.grdStorageCharge.Rows(i).Cells("IsAdjust").Value = False Then
                    Me.grdStorageCharge.Rows.RemoveAt(i)
                    Continue For
                End If

                Dim row As DataGridViewRow = Me.grdStorageCharge.Rows(i)

                Dim sFilter_ServiceFee As String = ""
                Dim DtSerVicefee_Unit As New DataTable
                Dim ClsSerVice As New svar_Handling

                ' Inbound values are copied first for both directions; the outbound branch below
                ' overwrites them.
                row.Cells("Total_Qty").Value = row.Cells("Total_Qty_IN").Value
                row.Cells("Weight").Value = row.Cells("Weight_IN").Value
                row.Cells("Volume").Value = row.Cells("Volume_IN").Value
                row.Cells("RT").Value = row.Cells("RT_IN").Value
                row.Cells("Pallet").Value = row.Cells("Pallet_IN").Value

                Dim dCharge As Double = 0
                Select Case cboTransactionIN_OUT.SelectedIndex
                    ' Nothing more is needed for inbound, because the copy above already used the
                    ' *_IN cells.
                    Case 0

                    Case 1
                        row.Cells("Total_Qty").Value = row.Cells("Total_Qty_Out").Value
                        row.Cells("Weight").Value = row.Cells("Weight_Out").Value
                        row.Cells("Volume").Value = row.Cells("Volume_Out").Value
                        row.Cells("RT").Value = row.Cells("RT_Out").Value
                        row.Cells("Pallet").Value = row.Cells("Pallet_Out").Value
                End Select


                ' Same unit mapping as SetColor, so the charge follows the measure that was
                ' compared.
                Select Case row.Cells("ServiceFee_Unit_Index").Value

                    Case "1" 'ระบบจะคิดเงินตามจำนวน
                        row.Cells("Charge").Value = row.Cells("Total_Qty").Value

                    Case "2" 'ระบบจะคิดเงินตามน้ำหนัก
                        row.Cells("Charge").Value = row.Cells("Weight").Value

                    Case "3" 'ระบบจะคิดเงินตามปริมาตร
                        row.Cells("Charge").Value = row.Cells("Volume").Value

                    Case "4" 'ระบบจะคิดเงินตาม Revenue Ton
                        row.Cells("Charge").Value = row.Cells("RT").Value

                    Case "9" 'ระบบจะคิดเงินตามพาเลท
                        row.Cells("Charge").Value = row.Cells("Pallet").Value

                    Case Else  '   จำนวน
                        row.Cells("Charge").Value = row.Cells("Total_Qty").Value

                End Select

                ' Late-bound multiplication of the two cell values.
                row.Cells("Amount").Value = row.Cells("Charge").Value * row.Cells("UnitPrice").Value
            Next
            btn_Del_OC.Enabled = True
            btnSave.Enabled = True


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Commits the grid table, turns every remaining row into a tb_InvoiceOtherCharge and sends the
    ''' whole list in one UpdateInvoice_OtherCharge_Adjust call. On success it shows message 1, sets
    ''' boolConfirm and closes; on any exception the form stays open and boolConfirm is unchanged.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim dtStorageCharge As New DataTable

            ' AcceptChanges removes the rows marked deleted by grid removals, so the loop below
            ' reads only live rows; reading fields of a deleted row would throw.
            CType(Me.grdStorageCharge.DataSource, DataTable).AcceptChanges()
            dtStorageCharge = CType(Me.grdStorageCharge.DataSource, DataTable)
            Dim ClsInvoiceOtherCharge As tb_InvoiceOtherCharge
            Dim lstInvOtherCharge As New List(Of tb_InvoiceOtherCharge)
            For Each drrow As DataRow In dtStorageCharge.Rows
                ClsInvoiceOtherCharge = New tb_InvoiceOtherCharge
                ClsInvoiceOtherCharge.Invoice_Index = drrow("Invoice_Index").ToString

                ClsInvoiceOtherCharge.ServiceChargeGroup_Index = drrow("ServiceChargeGroup_Index").ToString

                ' The date goes through its string form and CDate, so parsing follows the current
                ' culture.
                ClsInvoiceOtherCharge.Transaction_Date = CDate(drrow("Transaction_Date").ToString)
                ClsInvoiceOtherCharge.UnitPrice = CDbl(drrow("UnitPrice"))
                ' CInt rounds to the nearest even integer on halves (2.5 becomes 2, 3.5 becomes
                ' 4); Qty and Total_Qty both get this rounded value, and a DBNull in any converted
                ' column throws and stops the save.
                ClsInvoiceOtherCharge.Qty = CInt(drrow("Total_Qty"))
                ClsInvoiceOtherCharge.Total_Qty = CInt(drrow("Total_Qty"))
                ClsInvoiceOtherCharge.Weight = CDbl(drrow("Weight"))
                ClsInvoiceOtherCharge.Volume = CDbl(drrow("Volume"))
                ClsInvoiceOtherCharge.Amount = CDbl(drrow("Amount"))
                ' Amount fills both Amount and AmountItem.
                ClsInvoiceOtherCharge.AmountItem = CDbl(drrow("Amount"))

                ClsInvoiceOtherCharge.UnitPrice = CDbl(drrow("UnitPrice"))
                ClsInvoiceOtherCharge.Charge_Value = CDbl(drrow("Charge"))
                ClsInvoiceOtherCharge.Pallet = CDbl(drrow("Pallet"))
                ClsInvoiceOtherCharge.RT = CDbl(drrow("RT"))
                lstInvOtherCharge.Add(ClsInvoiceOtherCharge)
            Next

            ' The whole list goes through a single EDIT-mode InvTransaction call.
            Dim cls As New InvTransaction(InvTransaction.enuOperation_Type.EDIT)
            cls.UpdateInvoice_OtherCharge_Adjust(lstInvOtherCharge)

            W_Language.W_MSG_Information_ByIndex(1)
            _boolConfirm = True
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
