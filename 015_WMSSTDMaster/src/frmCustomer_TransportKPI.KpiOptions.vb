' Loads one customer's transport KPI settings into this form and handles editing of its four
' detail grids for delivery, POD, IOD and GR. GetCustomerTransportKPI reads the header rows for
' _Customer_Index and sets the radio buttons, holiday check boxes, remark boxes and KPI value and
' unit fields. It keeps _CustomerTransportKPI_Index from the first row, then binds each grid to
' the detail rows fetched by that index. Clicking a province button cell in any grid opens a modal
' province picker and writes the picked name and index back into that row. When a grid cell editor
' opens, txtEdit_Keypress is attached to its text box, so key presses in the listed time and KPI
' value columns go through Check_GrdKeyPress.
Imports WMS_STD_Formula
Imports WMS_STD_Master_Datalayer

Partial Public Class frmCustomer_TransportKPI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs _Customer_Index to be set before it is called. It fills the form and its grids, and
    ''' sets _CustomerTransportKPI_Index, which the grids' detail queries depend on.
    ''' </summary>
    Sub GetCustomerTransportKPI()
        Try
            Dim cls_tr As New ms_CustomerTransportKPI
            cls_tr.GetCustomerTransportKPI_ByCustomer_index(_Customer_Index)
            Dim dt_tr As DataTable = cls_tr.GetDataTable
            If dt_tr.Rows.Count > 0 Then
                ' The key is taken from row 0 before the loop, but the loop sets every control
                ' again for each row. With several rows, the controls end up showing the last row
                ' while the grids follow the first row's key.
                _CustomerTransportKPI_Index = dt_tr.Rows(0)("CustomerTransportKPI_Index").ToString
                For i As Integer = 0 To dt_tr.Rows.Count - 1
                    Dim dr As DataRow
                    dr = dt_tr.Rows(i)
                    ' Only 0 and 1 are mapped here. Any other value leaves both day-start radio
                    ' buttons as they were before.
                    If dr("Delivery_DayStart") = 0 Then
                        rdoDelivery_DayStart0.Checked = True
                    ElseIf dr("Delivery_DayStart") = 1 Then
                        rdoDelivery_DayStart1.Checked = True
                    End If

                    ' The stored flag is inverted against the box: 0 ticks it and any other value
                    ' clears it. The same holds for every holiday check box below.
                    If dr("chkDeliveryHoliday_Saturday") = 0 Then
                        chkDeliveryHoliday_Saturday.Checked = True
                    Else
                        chkDeliveryHoliday_Saturday.Checked = False
                    End If
                    If dr("chkDeliveryHoliday_Sunday") = 0 Then
                        chkDeliveryHoliday_Sunday.Checked = True
                    Else
                        chkDeliveryHoliday_Sunday.Checked = False
                    End If
                    If dr("chkDeliveryHoliday_Special") = 0 Then
                        chkDeliveryHoliday_Special.Checked = True
                    Else
                        chkDeliveryHoliday_Special.Checked = False
                    End If
                    ' 0 picks the first customer-config option and any non-zero value picks the
                    ' second. Unlike Delivery_DayStart, every value selects one of the two.
                    If dr("chkDeliveryHoliday_CustomerConfig") = 0 Then
                        rdoDeliveryHoliday_CustomerConfig0.Checked = True
                    Else
                        rdoDeliveryHoliday_CustomerConfig1.Checked = True
                    End If
                    ' These remarks and the KPI values below go through ToString, so a database
                    ' null gives an empty box.
                    txtDeliveryRemark1.Text = dr("DeliveryRemark1").ToString
                    txtDeliveryRemark2.Text = dr("DeliveryRemark2").ToString


                    ' Unlike Delivery_DayStart, any non-zero value falls to option 1, so a stored
                    ' 2 still selects rdoPOD_DayStart1.
                    If dr("POD_DayStart") = 0 Then
                        rdoPOD_DayStart0.Checked = True
                    Else
                        rdoPOD_DayStart1.Checked = True
                    End If

                    If dr("chkPODHoliday_Saturday") = 0 Then
                        chkPODHoliday_Saturday.Checked = True
                    Else
                        chkPODHoliday_Saturday.Checked = False
                    End If
                    If dr("chkPODHoliday_Sunday") = 0 Then
                        chkPODHoliday_Sunday.Checked = True
                    Else
                        chkPODHoliday_Sunday.Checked = False
                    End If
                    If dr("chkPODHoliday_Special") = 0 Then
                        chkPODHoliday_Special.Checked = True
                    Else
                        chkPODHoliday_Special.Checked = False
                    End If
                    If dr("chkPODHoliday_CustomerConfig") = 0 Then
                        rdoPODHoliday_CustomerConfig0.Checked = True
                    Else
                        rdoPODHoliday_CustomerConfig1.Checked = True
                    End If
                    txtPODRemark1.Text = dr("PODRemark1").ToString
                    txtPODDoc_Copy1.Text = dr("PODDoc_Copy1").ToString
                    txtPODDoc_Copy2.Text = dr("PODDoc_Copy2").ToString
                    txtPODDoc_Copy3.Text = dr("PODDoc_Copy3").ToString


                    If dr("IOD_DayStart") = 0 Then
                        rdoIOD_DayStart0.Checked = True
                    Else
                        rdoIOD_DayStart1.Checked = True
                    End If

                    If dr("chkIODHoliday_Saturday") = 0 Then
                        chkIODHoliday_Saturday.Checked = True
                    Else
                        chkIODHoliday_Saturday.Checked = False
                    End If
                    If dr("chkIODHoliday_Sunday") = 0 Then
                        chkIODHoliday_Sunday.Checked = True
                    Else
                        chkIODHoliday_Sunday.Checked = False
                    End If
                    If dr("chkIODHoliday_Special") = 0 Then
                        chkIODHoliday_Special.Checked = True
                    Else
                        chkIODHoliday_Special.Checked = False
                    End If
                    If dr("chkIODHoliday_CustomerConfig") = 0 Then
                        rdoIODHoliday_CustomerConfig0.Checked = True
                    Else
                        rdoIODHoliday_CustomerConfig1.Checked = True
                    End If

                    txtIODRemark1.Text = dr("IODRemark1").ToString

                    ' Either branch loads GR_DayStart into cbGR_DayStart0; only the radio button
                    ' differs. CInt turns the stored number into a list position, so 3 selects the
                    ' fourth entry. A number outside -1 to the item count minus 1 makes
                    ' SelectedIndex throw ArgumentOutOfRangeException.
                    If dr("GR_DayStartOption") = 0 Then
                        rdoGR_DayStart0.Checked = True
                        cbGR_DayStart0.SelectedIndex = CInt(dr("GR_DayStart"))
                    Else
                        cbGR_DayStart0.SelectedIndex = CInt(dr("GR_DayStart"))
                        rdoGR_DayStart1.Checked = True
                    End If

                    If dr("chkGRHoliday_Saturday") = 0 Then
                        chkGRHoliday_Saturday.Checked = True
                    Else
                        chkGRHoliday_Saturday.Checked = False
                    End If
                    If dr("chkGRHoliday_Sunday") = 0 Then
                        chkGRHoliday_Sunday.Checked = True
                    Else
                        chkGRHoliday_Sunday.Checked = False
                    End If
                    If dr("chkGRHoliday_Special") = 0 Then
                        chkGRHoliday_Special.Checked = True
                    Else
                        chkGRHoliday_Special.Checked = False
                    End If
                    If dr("chkGRHoliday_CustomerConfig") = 0 Then
                        rdoGRHoliday_CustomerConfig0.Checked = True
                    Else
                        rdoGRHoliday_CustomerConfig1.Checked = True
                    End If

                    txtGRRemark1.Text = dr("GRRemark1").ToString
                    txtGRDoc_Copy1.Text = dr("GRDoc_Copy1").ToString
                    txtGRDoc_Copy2.Text = dr("GRDoc_Copy2").ToString
                    txtGRDoc_Copy3.Text = dr("GRDoc_Copy3").ToString
                    txtKPI_Delivery.Text = dr("KPI_Delivery").ToString
                    ' Each unit column is stored as a combo position: a stored 0 selects the first
                    ' unit and 2 the third. CInt of a database null throws InvalidCastException,
                    ' which leaves the rest of the form unfilled and goes to the outer handler.
                    cbKPI_Delivery_Unit.SelectedIndex = CInt(dr("KPI_Delivery_Unit"))
                    txtKPI_POD.Text = dr("KPI_POD").ToString
                    cbKPI_POD_Unit.SelectedIndex = CInt(dr("KPI_POD_Unit"))
                    txtKPI_GR.Text = dr("KPI_GR").ToString
                    cbKPI_GR_Unit.SelectedIndex = CInt(dr("KPI_GR_Unit"))
                    txtKPI_IOD.Text = dr("KPI_IOD").ToString
                    cbKPI_IOD_Unit.SelectedIndex = CInt(dr("KPI_IOD_Unit"))

                    ' For the damage, lost and complaint KPIs the unit combo is set before its
                    ' value box. Each pair is read from the same row, so the order does not change
                    ' the result.
                    cbKPI_ProductDamage.SelectedIndex = CInt(dr("KPI_ProductDamage_Unit"))
                    txtKPIProductDamage.Text = dr("KPI_ProductDamage").ToString
                    cbKPI_ProductLost.SelectedIndex = CInt(dr("KPI_ProductLost_Unit"))
                    txtKPI_ProductLost.Text = dr("KPI_ProductLost").ToString


                    cbKPI_BillDamage.SelectedIndex = CInt(dr("KPI_BillDamage_Unit"))
                    txtKPI_BillDamage.Text = dr("KPI_BillDamage").ToString
                    cbKPI_BillLost.SelectedIndex = CInt(dr("KPI_BillLost_Unit"))
                    txtKPI_BillLost.Text = dr("KPI_BillLost").ToString

                    cbKPI_Complaintnt.SelectedIndex = CInt(dr("KPI_CustomerComplaint_Unit"))
                    txtKPI_Complaint.Text = dr("KPI_CustomerComplaint").ToString

                    txtRemark_ProductDamage.Text = dr("Remark_ProductDamage").ToString
                    txtRemark_ProductLost.Text = dr("Remark_ProductLost").ToString
                    ' Three pickup rules are mapped. Any value other than 0, 1 or 2 leaves all
                    ' three radio buttons unchanged.
                    If dr("GR_Pickup_Rule") = 0 Then
                        rdoGR_Pickup_Rule0.Checked = True
                    ElseIf dr("GR_Pickup_Rule") = 1 Then
                        rdoGR_Pickup_Rule1.Checked = True
                    ElseIf dr("GR_Pickup_Rule") = 2 Then
                        rdoGR_Pickup_Rule2.Checked = True
                    End If

                    dr = Nothing
                Next

                ' The detail grids are rebound only when the header row gave a non-empty key. With
                ' no header rows, or an empty key, they keep their previous data source.
                If Not _CustomerTransportKPI_Index = "" Then
                    Dim cls_TRDelivery As New ms_CustomerTransportKPI_Delivery
                    ' Each of the four detail queries is filtered by the same header key. Each
                    ' grid is bound straight to the returned table, so edits in a grid land in
                    ' that table.
                    cls_TRDelivery.GetTransportKPI_Delivery_ByTransportKPI(_CustomerTransportKPI_Index)
                    Dim dt_TRDelivery As DataTable = cls_TRDelivery.GetDataTable
                    grdTransportDeliveryKPI.DataSource = dt_TRDelivery
                    Dim cls_TRPOD As New ms_CustomerTransportKPI_POD
                    cls_TRPOD.GetTransportKPI_POD_ByTransportKPI(_CustomerTransportKPI_Index)
                    Dim dt_TRPOD As DataTable = cls_TRPOD.GetDataTable
                    grdTransportPODKPI.DataSource = dt_TRPOD
                    Dim cls_TRIOD As New ms_CustomerTransportKPI_IOD
                    cls_TRIOD.GetTransportKPI_IOD_ByTransportKPI(_CustomerTransportKPI_Index)
                    Dim dt_TRIOD As DataTable = cls_TRIOD.GetDataTable
                    grdTransportIODKPI.DataSource = dt_TRIOD
                    Dim cls_TRGR As New ms_CustomerTransportKPI_GR
                    cls_TRGR.GetTransportKPI_GR_ByTransportKPI(_CustomerTransportKPI_Index)
                    Dim dt_TRGR As DataTable = cls_TRGR.GetDataTable
                    grdTransportGRKPI.DataSource = dt_TRGR

                End If
            End If

        Catch ex As Exception
            ' Passes the error to the caller without a message, so the caller must handle it.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Opens the province picker when a province button cell in the delivery grid is clicked. The
    ''' same pattern repeats for the POD, IOD and GR grids below.
    ''' </summary>
    Private Sub grdTransportDeliveryKPI_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdTransportDeliveryKPI.CellClick
        Try

            ' A row index of -1 is the column header row and a column index of -1 is the row
            ' header. Neither has a row cell to write into.
            If e.RowIndex <= -1 Then
                Exit Sub
            End If

            If e.ColumnIndex <= -1 Then
                Exit Sub
            End If

            ' The column name is taken from the grid's current cell, not from e.ColumnIndex. Only
            ' the button column named below triggers the popup.
            Dim colName As String = CType(sender, DataGridView).CurrentCell.OwningColumn.Name

            If colName = "btn_DeliveryKPI_Province" Then

                Dim f As New frmProvince_Popup
                ' ShowDialog blocks until the popup closes. Its result is not checked, so whatever
                ' Province_Name and Province_Index hold at that point is written to the clicked
                ' row.
                f.ShowDialog()
                ' The visible name and the hidden index column are written together, so the row
                ' keeps a matching name and key.
                grdTransportDeliveryKPI.Rows(e.RowIndex).Cells("col_DeliveryKPI_Province").Value = f.Province_Name
                grdTransportDeliveryKPI.Rows(e.RowIndex).Cells("col_DeliveryKPI_Province_index").Value = f.Province_Index
                ' A form shown with ShowDialog is not disposed when it closes, so it is released
                ' here explicitly.
                f.Close()
                f.Dispose()
            End If

        Catch ex As Exception
            ' Errors are shown as a message instead of being rethrown, because nothing above a
            ' grid click event would catch them.
            W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same popup flow as the delivery grid, writing into the POD province name and index columns.
    ''' </summary>
    Private Sub grdTransportPODKPI_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdTransportPODKPI.CellClick
        Try

            If e.RowIndex <= -1 Then
                Exit Sub
            End If

            If e.ColumnIndex <= -1 Then
                Exit Sub
            End If

            Dim colName As String = CType(sender, DataGridView).CurrentCell.OwningColumn.Name

            If colName = "btn_PODKPI_Province" Then

                Dim f As New frmProvince_Popup
                f.ShowDialog()
                grdTransportPODKPI.Rows(e.RowIndex).Cells("col_PODKPI_Province").Value = f.Province_Name
                grdTransportPODKPI.Rows(e.RowIndex).Cells("col_PODKPI_Province_index").Value = f.Province_Index
                f.Close()
                f.Dispose()
            End If

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same popup flow, writing into the IOD province name and index columns.
    ''' </summary>
    Private Sub grdTransportIODKPI_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdTransportIODKPI.CellClick
        Try

            If e.RowIndex <= -1 Then
                Exit Sub
            End If

            If e.ColumnIndex <= -1 Then
                Exit Sub
            End If

            Dim colName As String = CType(sender, DataGridView).CurrentCell.OwningColumn.Name

            If colName = "btn_IODKPI_Province" Then

                Dim f As New frmProvince_Popup
                f.ShowDialog()
                grdTransportIODKPI.Rows(e.RowIndex).Cells("col_IODKPI_Province").Value = f.Province_Name
                grdTransportIODKPI.Rows(e.RowIndex).Cells("col_IODKPI_Province_index").Value = f.Province_Index
                f.Close()
                f.Dispose()
            End If

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same popup flow, writing into the GR province name and index columns.
    ''' </summary>
    Private Sub grdTransportGRKPI_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdTransportGRKPI.CellClick
        Try

            If e.RowIndex <= -1 Then
                Exit Sub
            End If

            If e.ColumnIndex <= -1 Then
                Exit Sub
            End If

            Dim colName As String = CType(sender, DataGridView).CurrentCell.OwningColumn.Name

            If colName = "btn_GRKPI_Province" Then

                Dim f As New frmProvince_Popup
                f.ShowDialog()
                grdTransportGRKPI.Rows(e.RowIndex).Cells("col_GRKPI_Province").Value = f.Province_Name
                grdTransportGRKPI.Rows(e.RowIndex).Cells("col_GRKPI_Province_index").Value = f.Province_Index
                f.Close()
                f.Dispose()
            End If

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Hooks key filtering into the text box that the grid shows for editing a cell. The same code
    ''' repeats for the other three grids.
    ''' </summary>
    Private Sub grdTransportDeliveryKPI_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles grdTransportDeliveryKPI.EditingControlShowing
        Try
            Dim colName As String = grdTransportDeliveryKPI.Columns(grdTransportDeliveryKPI.CurrentCell.ColumnIndex).Name
            ' The cast assumes every editable column in this grid uses a text box editor. Any
            ' other editor type throws InvalidCastException, which is rethrown.
            Dim tb As TextBox = CType(e.Control, TextBox)
            ' The grid reuses its editing control from cell to cell. Removing the handler before
            ' adding it keeps exactly one txtEdit_Keypress attached, so each key is checked once.
            RemoveHandler tb.KeyPress, AddressOf txtEdit_Keypress
            AddHandler tb.KeyPress, AddressOf txtEdit_Keypress

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Same hookup for the GR grid's cell editor.
    ''' </summary>
    Private Sub grdTransportGRKPI_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles grdTransportGRKPI.EditingControlShowing
        Try
            Dim colName As String = grdTransportGRKPI.Columns(grdTransportGRKPI.CurrentCell.ColumnIndex).Name
            Dim tb As TextBox = CType(e.Control, TextBox)
            RemoveHandler tb.KeyPress, AddressOf txtEdit_Keypress
            AddHandler tb.KeyPress, AddressOf txtEdit_Keypress

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Same hookup for the IOD grid's cell editor.
    ''' </summary>
    Private Sub grdTransportIODKPI_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles grdTransportIODKPI.EditingControlShowing
        Try
            Dim colName As String = grdTransportIODKPI.Columns(grdTransportIODKPI.CurrentCell.ColumnIndex).Name
            Dim tb As TextBox = CType(e.Control, TextBox)
            RemoveHandler tb.KeyPress, AddressOf txtEdit_Keypress
            AddHandler tb.KeyPress, AddressOf txtEdit_Keypress

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Same hookup for the POD grid's cell editor.
    ''' </summary>
    Private Sub grdTransportPODKPI_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles grdTransportPODKPI.EditingControlShowing
        Try
            Dim colName As String = grdTransportPODKPI.Columns(grdTransportPODKPI.CurrentCell.ColumnIndex).Name
            Dim tb As TextBox = CType(e.Control, TextBox)
            RemoveHandler tb.KeyPress, AddressOf txtEdit_Keypress
            AddHandler tb.KeyPress, AddressOf txtEdit_Keypress

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Shared key-press filter for cell editors in all four grids. When Check_GrdKeyPress returns
    ''' True, e.Handled is set and the typed character is dropped.
    ''' </summary>
    Private Sub txtEdit_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            ' Writes each typed character to the console.
            Console.WriteLine("KeyPress " & e.KeyChar.ToString)
            ' Finds the grid that owns the editing control and takes the column position of its
            ' current cell, held as text.
            Dim index As String = CType(sender, IDataGridViewEditingControl).EditingControlDataGridView.CurrentCell.ColumnIndex
            ' Cases are matched on column position only, not on which grid the editor belongs to.
            ' Example: if col_PODKPI_KPI_Value is column 5, a key typed in column 5 of any of the
            ' four grids is checked. Keys in columns matching no case pass through unchanged.
            Select Case index
                ' Each case looks its column up by name, so renaming a grid column without
                ' changing it here makes Columns(...) return Nothing and the lookup throw. Every
                ' matching case makes the same Check_GrdKeyPress call with 0 as its first
                ' argument.
                Case grdTransportDeliveryKPI.Columns("col_DeliveryKPI_Time_Value_Option1").Index
                    e.Handled = Check_GrdKeyPress(0, e, index)
                Case grdTransportDeliveryKPI.Columns("col_DeliveryKPI_Time_Value_Option2").Index
                    e.Handled = Check_GrdKeyPress(0, e, index)
                Case grdTransportDeliveryKPI.Columns("col_DeliveryKPI_Time_UrgentJob").Index
                    e.Handled = Check_GrdKeyPress(0, e, index)
                Case grdTransportDeliveryKPI.Columns("col_DeliveryKPI_KPI_Value").Index
                    e.Handled = Check_GrdKeyPress(0, e, index)

                Case grdTransportPODKPI.Columns("col_PODKPI_Time_Value_Option1").Index
                    e.Handled = Check_GrdKeyPress(0, e, index)
                Case grdTransportPODKPI.Columns("col_PODKPI_Time_Value_Option2").Index
                    e.Handled = Check_GrdKeyPress(0, e, index)
                Case grdTransportPODKPI.Columns("col_PODKPI_Time_UrgentJob").Index
                    e.Handled = Check_GrdKeyPress(0, e, index)
                Case grdTransportPODKPI.Columns("col_PODKPI_KPI_Value").Index
                    e.Handled = Check_GrdKeyPress(0, e, index)

                Case grdTransportIODKPI.Columns("col_IODKPI_Time_Value_Option1").Index
                    e.Handled = Check_GrdKeyPress(0, e, index)
                Case grdTransportIODKPI.Columns("col_IODKPI_Time_Value_Option2").Index
                    e.Handled = Check_GrdKeyPress(0, e, index)
                Case grdTransportIODKPI.Columns("col_IODKPI_Time_UrgentJob").Index
                    e.Handled = Check_GrdKeyPress(0, e, index)

                Case grdTransportIODKPI.Columns("col_IODKPI_KPI_Value").Index
                    e.Handled = Check_GrdKeyPress(0, e, index)

                Case grdTransportGRKPI.Columns("col_GRKPI_Time_Value_Option1").Index
                    e.Handled = Check_GrdKeyPress(0, e, index)
                Case grdTransportGRKPI.Columns("col_GRKPI_Time_Value_Option2").Index
                    e.Handled = Check_GrdKeyPress(0, e, index)
                Case grdTransportGRKPI.Columns("col_GRKPI_Time_UrgentJob").Index
                    e.Handled = Check_GrdKeyPress(0, e, index)
                Case grdTransportGRKPI.Columns("col_GRKPI_KPI_Value").Index
                    e.Handled = Check_GrdKeyPress(0, e, index)

            End Select

        Catch ex As Exception
            ' Rethrows out of the key-press event, so the error goes to whatever handles errors
            ' above that event.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Key-press filter for form text boxes, with no Handles clause, so it runs only where it is
    ''' attached. CurrencyTextBox.CurrencyOnly decides the key, and a True result drops the
    ''' character.
    ''' </summary>
    Private Sub txtKeyPress_Double(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            Dim txtBox As New TextBox
            ' The new TextBox is replaced at once by the sender, so the check runs on the text box
            ' being typed in.
            txtBox = sender
            e.Handled = CurrencyTextBox.CurrencyOnly(txtBox, e.KeyChar, True)
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Same as txtKeyPress_Double but uses CurrencyTextBox.NumbericOnly. Errors are shown as a
    ''' message rather than rethrown.
    ''' </summary>
    Private Sub txtKeyPress_Interger(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            Dim txtBox As New TextBox
            txtBox = sender
            e.Handled = CurrencyTextBox.NumbericOnly(txtBox, e.KeyChar, True)
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
