' Handles a customer's transport KPI form: it filters keystrokes for the KPI grid and text boxes,
' saves the KPI settings and loads the customer's holidays. Saving first builds one
' ms_CustomerTransportKPI header from the day-start choices, holiday flags, remarks, document
' copies, KPI targets and units. It then walks the Delivery, POD, IOD and GR grids and writes one
' child record per row, linked to that header. The form-level objStatus decides between Insert and
' Update. In edit mode, _CustomerTransportKPI_Index replaces the freshly generated header index
' for the header and for every child. AddHandlers must run before typing in the KPI text boxes is
' filtered, and getHoliday binds a filtered holiday table to grdHoliday.
Imports WMS.Lib
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula

Partial Public Class frmCustomer_TransportKPI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Decides whether a key typed into a grid cell is refused: True refuses it and False accepts
    ''' it. Format 0 allows digits, backspace and a single decimal point, and format 1 allows only
    ''' digits and backspace. The decimal-point check always reads the current row of
    ''' grdTransportDeliveryKPI at Column_Index. An unknown format, or an exception after its
    ''' message, leaves the function without a Return, so the Boolean default False comes back and
    ''' the key is accepted.
    ''' </summary>
    Public Function Check_GrdKeyPress(ByVal format As Integer, ByVal e As System.Windows.Forms.KeyPressEventArgs, ByVal Column_Index As Integer) As Boolean
        Try
            Select Case format
                Case 0
                    ' Digits, backspace and '.' go on to the inner check; every other character
                    ' reaches the final Return True and is refused.
                    If (Char.IsNumber(e.KeyChar) Or e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) Or (e.KeyChar = "."c)) Then
                        If e.KeyChar = "."c Then
                            ' The point is judged against the text still being edited
                            ' (EditedFormattedValue), not the committed cell value, so a point
                            ' typed earlier in the same edit counts.
                            If Me.grdTransportDeliveryKPI.CurrentRow.Cells(Column_Index).EditedFormattedValue <> "" Then
                                'check text box  have [.] 
                                Dim w_Value As String = CStr(Me.grdTransportDeliveryKPI.CurrentRow.Cells(Column_Index).EditedFormattedValue)
                                ' For edited text "12.5", IndexOf finds the point at position 2,
                                ' so a second '.' is refused. For "12", IndexOf gives -1, no
                                ' Return runs, and the function falls out with the default False,
                                ' accepting the point.
                                If w_Value.IndexOf(".") >= 0 Then
                                    Return True
                                End If
                            Else
                                ' A point typed into an empty cell is refused, so a value cannot
                                ' start with '.'; typing "0" first makes "0.5" possible.
                                Return True
                            End If
                        Else
                            ' Digits and backspace are accepted; backspace must pass so typed
                            ' characters can be removed.
                            Return False
                        End If
                    Else
                        Return True
                    End If
                Case 1
                    ' Integer format: '.' is not among the accepted keys here, so it is refused
                    ' like any other character.
                    If Char.IsNumber(e.KeyChar) Or e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) Then
                        Return False
                    Else
                        Return True
                    End If
                ' Any other format value ends without a Return, which yields False and accepts
                ' every key.
                Case Else
            End Select
        Catch ex As Exception
            ' After the error message the function returns False, so the key is accepted.
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Subscribes the nine KPI target text boxes to the shared txtKeyPress_Double handler.
    ''' AddHandler adds a new subscription on every call, so calling this twice makes the handler
    ''' run twice per keystroke.
    ''' </summary>
    Public Sub AddHandlers()
        Try
            AddHandler Me.txtKPI_Delivery.KeyPress, AddressOf txtKeyPress_Double
            AddHandler Me.txtKPI_POD.KeyPress, AddressOf txtKeyPress_Double
            AddHandler Me.txtKPI_IOD.KeyPress, AddressOf txtKeyPress_Double
            AddHandler Me.txtKPI_GR.KeyPress, AddressOf txtKeyPress_Double
            AddHandler Me.txtKPIProductDamage.KeyPress, AddressOf txtKeyPress_Double
            AddHandler Me.txtKPI_ProductLost.KeyPress, AddressOf txtKeyPress_Double
            AddHandler Me.txtKPI_BillDamage.KeyPress, AddressOf txtKeyPress_Double
            AddHandler Me.txtKPI_BillLost.KeyPress, AddressOf txtKeyPress_Double
            AddHandler Me.txtKPI_Complaint.KeyPress, AddressOf txtKeyPress_Double


        Catch ex As Exception
            ' Failures are passed to the caller rather than shown here.
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Closes the form without writing anything; values entered since the last save are not stored.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the header record first, then the Delivery, POD, IOD and GR child records, in that
    ''' order. If any step throws, the error is shown and later writes are skipped. Insert or Update
    ''' calls that already ran stay done, since nothing here undoes them.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Try
            Dim w_CustomerTransportKPI As New ms_CustomerTransportKPI
            Dim w_clsSy_AutoNumber As New Sy_AutoNumber
            ' A new index is requested on every save, even in edit mode. In edit mode the header
            ' and every child have it replaced before Update, so it only takes effect under
            ' FM_ADD.
            Dim w_CustomerTransportKPI_Index As String = w_clsSy_AutoNumber.getSys_Value("CustomerTransportKPI_Index")

            With w_CustomerTransportKPI
                .CustomerTransportKPI_Index = w_CustomerTransportKPI_Index
                .Customer_Index = _Customer_Index

                ' If neither radio button is checked, Delivery_DayStart is not assigned and keeps
                ' whatever value the new object starts with.
                If Me.rdoDelivery_DayStart0.Checked = True Then
                    .Delivery_DayStart = 0
                ElseIf Me.rdoDelivery_DayStart1.Checked = True Then
                    .Delivery_DayStart = 1
                End If

                ' Holiday flags are stored inverted: a ticked box stores False and a cleared box
                ' stores True. The POD, IOD and GR groups use the same mapping, so code that fills
                ' these boxes from a stored record must invert again for the values to round-trip.
                If Me.chkDeliveryHoliday_Saturday.Checked = True Then
                    .chkDeliveryHoliday_Saturday = False
                Else
                    .chkDeliveryHoliday_Saturday = True

                End If

                If Me.chkDeliveryHoliday_Sunday.Checked = True Then
                    .chkDeliveryHoliday_Sunday = False
                Else
                    .chkDeliveryHoliday_Sunday = True

                End If
                If Me.chkDeliveryHoliday_Special.Checked = True Then
                    .chkDeliveryHoliday_Special = False
                Else
                    .chkDeliveryHoliday_Special = True

                End If

                ' The customer-config pair is not inverted: radio 0 stores False and radio 1
                ' stores True. With neither checked, the property is left unassigned.
                If Me.rdoDeliveryHoliday_CustomerConfig0.Checked = True Then
                    .chkDeliveryHoliday_CustomerConfig = False
                ElseIf Me.rdoDeliveryHoliday_CustomerConfig1.Checked = True Then
                    .chkDeliveryHoliday_CustomerConfig = True

                End If

                ' Remarks are copied as raw text, with no length or content checks.
                .DeliveryRemark1 = Me.txtDeliveryRemark1.Text
                .DeliveryRemark2 = Me.txtDeliveryRemark2.Text

                ''2. Define POD
                If Me.rdoPOD_DayStart0.Checked = True Then
                    ' Follows the same 0/1 mapping as the delivery day start; with no radio
                    ' selected, the property stays unassigned.
                    .POD_DayStart = 0
                ElseIf Me.rdoPOD_DayStart1.Checked = True Then
                    .POD_DayStart = 1
                End If

                If Me.chkPODHoliday_Saturday.Checked = True Then
                    .chkPODHoliday_Saturday = False
                Else
                    .chkPODHoliday_Saturday = True
                End If

                If Me.chkPODHoliday_Sunday.Checked = True Then
                    .chkPODHoliday_Sunday = False
                Else
                    .chkPODHoliday_Sunday = True
                End If
                If Me.chkPODHoliday_Special.Checked = True Then
                    .chkPODHoliday_Special = False
                Else
                    .chkPODHoliday_Special = True
                End If

                If Me.rdoPODHoliday_CustomerConfig0.Checked = True Then
                    .chkPODHoliday_CustomerConfig = False
                ElseIf Me.rdoPODHoliday_CustomerConfig1.Checked = True Then
                    .chkPODHoliday_CustomerConfig = True

                End If

                .PODRemark1 = Me.txtPODRemark1.Text

                ' The three POD document copy fields are taken as raw text.
                .PODDoc_Copy1 = Me.txtPODDoc_Copy1.Text
                .PODDoc_Copy2 = Me.txtPODDoc_Copy2.Text
                .PODDoc_Copy3 = Me.txtPODDoc_Copy3.Text


                ''3. Define IOD
                If Me.rdoIOD_DayStart0.Checked = True Then
                    ' Same 0/1 day-start mapping for IOD.
                    .IOD_DayStart = 0
                ElseIf Me.rdoIOD_DayStart1.Checked = True Then
                    .IOD_DayStart = 1
                End If

                If Me.chkIODHoliday_Saturday.Checked = True Then
                    .chkIODHoliday_Saturday = False
                Else
                    .chkIODHoliday_Saturday = True

                End If
                If Me.chkIODHoliday_Sunday.Checked = True Then
                    .chkIODHoliday_Sunday = False
                Else
                    .chkIODHoliday_Sunday = True

                End If

                If Me.chkIODHoliday_Special.Checked = True Then
                    .chkIODHoliday_Special = False
                Else
                    .chkIODHoliday_Special = True

                End If
                If Me.rdoIODHoliday_CustomerConfig0.Checked = True Then
                    .chkIODHoliday_CustomerConfig = False
                ElseIf Me.rdoIODHoliday_CustomerConfig1.Checked = True Then
                    .chkIODHoliday_CustomerConfig = True

                End If

                .IODRemark1 = Me.txtIODRemark1.Text

                '4. Define GR
                If Me.rdoGR_DayStart0.Checked = True Then
                    ' GR stores a Boolean saying which radio is chosen, plus the SelectedIndex of
                    ' that radio's own combo box. For example, radio 1 with the third item of
                    ' cbGR_DayStart1 selected stores True and 2. A combo with nothing selected
                    ' gives -1.
                    .GR_DayStartOption = False
                    .GR_DayStart = Me.cbGR_DayStart0.SelectedIndex
                ElseIf Me.rdoGR_DayStart1.Checked = True Then
                    .GR_DayStartOption = True
                    .GR_DayStart = Me.cbGR_DayStart1.SelectedIndex
                End If


                ' Inverted like the other holiday boxes.
                If Me.chkGRHoliday_Saturday.Checked = True Then
                    .chkGRHoliday_Saturday = False
                Else
                    .chkGRHoliday_Saturday = True

                End If
                If Me.chkGRHoliday_Sunday.Checked = True Then
                    .chkGRHoliday_Sunday = False
                Else
                    .chkGRHoliday_Sunday = True

                End If

                If Me.chkGRHoliday_Special.Checked = True Then
                    .chkGRHoliday_Special = False
                Else
                    .chkGRHoliday_Special = True

                End If

                If Me.rdoGRHoliday_CustomerConfig0.Checked = True Then
                    .chkGRHoliday_CustomerConfig = False
                ElseIf Me.rdoGRHoliday_CustomerConfig1.Checked = True Then
                    .chkGRHoliday_CustomerConfig = True

                End If
                .GRRemark1 = Me.txtGRRemark1.Text

                .GRDoc_Copy1 = Me.txtGRDoc_Copy1.Text
                .GRDoc_Copy2 = Me.txtGRDoc_Copy2.Text
                .GRDoc_Copy3 = Me.txtGRDoc_Copy3.Text

                ' The pickup rule is stored as 0, 1 or 2 from the checked radio and is left
                ' unassigned if none is checked.
                If Me.rdoGR_Pickup_Rule0.Checked = True Then
                    .GR_Pickup_Rule = 0
                ElseIf Me.rdoGR_Pickup_Rule1.Checked = True Then
                    .GR_Pickup_Rule = 1
                ElseIf Me.rdoGR_Pickup_Rule2.Checked = True Then
                    .GR_Pickup_Rule = 2
                End If

                '5. KPI
                .KPI_Delivery = CDbl(Me.txtKPI_Delivery.Text)
                ' Each unit is stored as its combo's SelectedIndex, so the stored number depends
                ' on the item order of that combo, and an empty selection stores -1.
                .KPI_Delivery_Unit = Me.cbKPI_Delivery_Unit.SelectedIndex

                ' CDbl on an empty or non-numeric box throws an InvalidCastException. Parsing runs
                ' before Insert or Update, so such a failure shows the error and nothing at all is
                ' written. CDbl reads the decimal separator of the current culture.
                .KPI_POD = CDbl(Me.txtKPI_POD.Text)
                .KPI_POD_Unit = Me.cbKPI_POD_Unit.SelectedIndex

                .KPI_GR = CDbl(Me.txtKPI_GR.Text)
                .KPI_GR_Unit = Me.cbKPI_GR_Unit.SelectedIndex

                .KPI_IOD = CDbl(Me.txtKPI_IOD.Text)
                .KPI_IOD_Unit = Me.cbKPI_IOD_Unit.SelectedIndex

                .KPI_ProductDamage = CDbl(Me.txtKPIProductDamage.Text)
                .KPI_ProductDamage_Unit = Me.cbKPI_ProductDamage.SelectedIndex

                .KPI_ProductLost = CDbl(Me.txtKPI_ProductLost.Text)
                .KPI_ProductLost_Unit = Me.cbKPI_ProductLost.SelectedIndex

                .KPI_BillDamage = CDbl(Me.txtKPI_BillDamage.Text)
                .KPI_BillDamage_Unit = Me.cbKPI_BillDamage.SelectedIndex

                .KPI_BillLost = CDbl(Me.txtKPI_BillLost.Text)
                .KPI_BillLost_Unit = Me.cbKPI_BillLost.SelectedIndex

                ' The complaint target uses CInt, which rounds to the nearest integer with halves
                ' going to even: "2.5" stores 2 and "3.5" stores 4. Its unit is written to
                ' KPI_BillLost_Unit_Unit.
                .KPI_CustomerComplaint = CInt(Me.txtKPI_Complaint.Text)
                .KPI_BillLost_Unit_Unit = Me.cbKPI_Complaintnt.SelectedIndex

                .Remark_ProductDamage = Me.txtRemark_ProductDamage.Text
                .Remark_ProductLost = Me.txtRemark_ProductLost.Text

                ' Only FM_ADD and FM_EDIT write anything. Any other objStatus skips the header
                ' here and every row in the grid loops below, yet the success message still
                ' appears.
                Select Case objStatus
                    Case enuOperation_Type.FM_ADD
                        .Insert()
                    Case enuOperation_Type.FM_EDIT
                        ' Edit mode replaces the generated index with the one the form was opened
                        ' with, so Update targets the existing header.
                        .CustomerTransportKPI_Index = _CustomerTransportKPI_Index
                        .Update()
                End Select
            End With

            ' Add ms_CustomerTransportKPI_Delivery 
            Dim w_CustomerTransportKPI_Delivery As New ms_CustomerTransportKPI_Delivery

            ' One instance is reused for every row, so each property is reassigned on each pass. A
            ' property added later must also be set inside the loop, or it carries over the
            ' previous row's value.
            If Me.grdTransportDeliveryKPI.RowCount > 0 Then
                For i As Integer = 0 To Me.grdTransportDeliveryKPI.Rows.Count - 1
                    With w_CustomerTransportKPI_Delivery

                        ' The child index is cleared each pass so one row's index is not carried
                        ' into the next Insert; under FM_EDIT it is then replaced with the row's
                        ' stored index.
                        .CustomerTransportKPI_Delivery_Index = ""
                        .CustomerTransportKPI_Index = w_CustomerTransportKPI_Index
                        .Customer_Index = Customer_Index

                        ' Value = Nothing is a late-bound comparison: an unset cell counts as
                        ' equal, and so does a cell holding 0 or an empty string; all of these
                        ' store 0.
                        If Me.grdTransportDeliveryKPI.Rows(i).Cells("col_DeliveryKPI_Time_Value_Option1").Value = Nothing Then
                            .Time_Value_Option1 = 0
                        Else
                            ' Non-empty time cells are assigned without an explicit conversion,
                            ' unlike KPI_Value below, which goes through CDbl.
                            .Time_Value_Option1 = Me.grdTransportDeliveryKPI.Rows(i).Cells("col_DeliveryKPI_Time_Value_Option1").Value
                        End If

                        If Me.grdTransportDeliveryKPI.Rows(i).Cells("col_DeliveryKPI_Time_Value_Option2").Value = Nothing Then
                            .Time_Value_Option2 = 0
                        Else
                            .Time_Value_Option2 = Me.grdTransportDeliveryKPI.Rows(i).Cells("col_DeliveryKPI_Time_Value_Option2").Value

                        End If

                        If Me.grdTransportDeliveryKPI.Rows(i).Cells("col_DeliveryKPI_Time_UrgentJob").Value = Nothing Then
                            .Time_UrgentJob = 0
                        Else
                            .Time_UrgentJob = Me.grdTransportDeliveryKPI.Rows(i).Cells("col_DeliveryKPI_Time_UrgentJob").Value
                        End If

                        If Me.grdTransportDeliveryKPI.Rows(i).Cells("col_DeliveryKPI_KPI_Value").Value = Nothing Then
                            .KPI_Value = 0
                        Else
                            .KPI_Value = CDbl(Me.grdTransportDeliveryKPI.Rows(i).Cells("col_DeliveryKPI_KPI_Value").Value)
                        End If

                        ' The sub-route cell is read with no empty check and feeds both
                        ' SubRoute_Index and Route_Index.
                        .SubRoute_Index = Me.grdTransportDeliveryKPI.Rows(i).Cells("col_DeliveryKPI_SubRoute_Index").Value
                        .Route_Index = Me.grdTransportDeliveryKPI.Rows(i).Cells("col_DeliveryKPI_SubRoute_Index").Value
                        ' A missing province is stored as an empty string rather than Nothing.
                        If Me.grdTransportDeliveryKPI.Rows(i).Cells("col_DeliveryKPI_Province_Index").Value = Nothing Then
                            .Province_Index = ""
                        Else
                            .Province_Index = Me.grdTransportDeliveryKPI.Rows(i).Cells("col_DeliveryKPI_Province_Index").Value
                        End If
                        Select Case objStatus
                            Case enuOperation_Type.FM_ADD
                                .Insert()
                            Case enuOperation_Type.FM_EDIT
                                ' In edit mode each row's own index comes from
                                ' col_CustomerTransportKPI_Delivery_Index, and the parent link
                                ' switches to _CustomerTransportKPI_Index before Update.
                                .CustomerTransportKPI_Delivery_Index = Me.grdTransportDeliveryKPI.Rows(i).Cells("col_CustomerTransportKPI_Delivery_Index").Value
                                .CustomerTransportKPI_Index = _CustomerTransportKPI_Index
                                .Update()
                        End Select
                    End With
                Next
            End If


            ' Add ms_CustomerTransportKPI_POD 
            Dim w_CustomerTransportKPI_POD As New ms_CustomerTransportKPI_POD
            ' Same per-row pattern as the delivery loop, reading the col_PODKPI_ columns of
            ' grdTransportPODKPI.
            If Me.grdTransportPODKPI.RowCount > 0 Then
                For j As Integer = 0 To Me.grdTransportPODKPI.Rows.Count - 1
                    With w_CustomerTransportKPI_POD
                        .CustomerTransportKPI_POD_Index = ""
                        .CustomerTransportKPI_Index = w_CustomerTransportKPI_Index
                        .Customer_Index = Customer_Index
                        If Me.grdTransportPODKPI.Rows(j).Cells("col_PODKPI_Time_Value_Option1").Value = Nothing Then
                            .Time_Value_Option1 = 0
                        Else
                            .Time_Value_Option1 = Me.grdTransportPODKPI.Rows(j).Cells("col_PODKPI_Time_Value_Option1").Value
                        End If

                        If Me.grdTransportPODKPI.Rows(j).Cells("col_PODKPI_Time_Value_Option2").Value = Nothing Then
                            .Time_Value_Option2 = 0
                        Else
                            .Time_Value_Option2 = Me.grdTransportPODKPI.Rows(j).Cells("col_PODKPI_Time_Value_Option2").Value

                        End If
                        If Me.grdTransportPODKPI.Rows(j).Cells("col_PODKPI_Time_UrgentJob").Value = Nothing Then
                            .Time_UrgentJob = 0
                        Else
                            .Time_UrgentJob = Me.grdTransportPODKPI.Rows(j).Cells("col_PODKPI_Time_UrgentJob").Value
                        End If
                        If Me.grdTransportPODKPI.Rows(j).Cells("col_PODKPI_KPI_Value").Value = Nothing Then
                            .KPI_Value = 0
                        Else
                            .KPI_Value = CDbl(Me.grdTransportPODKPI.Rows(j).Cells("col_PODKPI_KPI_Value").Value)
                        End If
                        .SubRoute_Index = Me.grdTransportPODKPI.Rows(j).Cells("col_PODKPI_SubRoute_Index").Value
                        .Route_Index = Me.grdTransportPODKPI.Rows(j).Cells("col_PODKPI_SubRoute_Index").Value
                        If Me.grdTransportPODKPI.Rows(j).Cells("col_PODKPI_Province_Index").Value = Nothing Then
                            .Province_Index = ""
                        Else
                            .Province_Index = Me.grdTransportPODKPI.Rows(j).Cells("col_PODKPI_Province_Index").Value
                        End If

                        Select Case objStatus
                            Case enuOperation_Type.FM_ADD
                                .Insert()
                            Case enuOperation_Type.FM_EDIT
                                ' Under FM_EDIT the POD row's index comes from
                                ' col_CustomerTransportKPI_POD_Index.
                                .CustomerTransportKPI_POD_Index = Me.grdTransportPODKPI.Rows(j).Cells("col_CustomerTransportKPI_POD_Index").Value
                                .CustomerTransportKPI_Index = _CustomerTransportKPI_Index
                                .Update()
                        End Select
                    End With
                Next
            End If

            ' Add ms_CustomerTransportKPI_IOD
            Dim w_CustomerTransportKPI_IOD As New ms_CustomerTransportKPI_IOD

            ' Same per-row pattern again, over the col_IODKPI_ columns of grdTransportIODKPI.
            If Me.grdTransportIODKPI.RowCount > 0 Then

                For k As Integer = 0 To Me.grdTransportIODKPI.Rows.Count - 1
                    With w_CustomerTransportKPI_IOD
                        .CustomerTransportKPI_IOD_Index = ""
                        .CustomerTransportKPI_Index = w_CustomerTransportKPI_Index
                        .Customer_Index = Customer_Index
                        If Me.grdTransportIODKPI.Rows(k).Cells("col_IODKPI_Time_Value_Option1").Value = Nothing Then
                            .Time_Value_Option1 = 0
                        Else
                            .Time_Value_Option1 = Me.grdTransportIODKPI.Rows(k).Cells("col_IODKPI_Time_Value_Option1").Value
                        End If

                        If Me.grdTransportIODKPI.Rows(k).Cells("col_IODKPI_Time_Value_Option2").Value = Nothing Then
                            .Time_Value_Option2 = 0
                        Else
                            .Time_Value_Option2 = Me.grdTransportIODKPI.Rows(k).Cells("col_IODKPI_Time_Value_Option2").Value

                        End If
                        If Me.grdTransportIODKPI.Rows(k).Cells("col_IODKPI_Time_UrgentJob").Value = Nothing Then
                            .Time_UrgentJob = 0
                        Else
                            .Time_UrgentJob = Me.grdTransportIODKPI.Rows(k).Cells("col_IODKPI_Time_UrgentJob").Value
                        End If
                        If Me.grdTransportIODKPI.Rows(k).Cells("col_IODKPI_KPI_Value").Value = Nothing Then
                            .KPI_Value = 0
                        Else
                            .KPI_Value = CDbl(Me.grdTransportIODKPI.Rows(k).Cells("col_IODKPI_KPI_Value").Value)
                        End If
                        .SubRoute_Index = Me.grdTransportIODKPI.Rows(k).Cells("col_IODKPI_SubRoute_Index").Value
                        .Route_Index = Me.grdTransportIODKPI.Rows(k).Cells("col_IODKPI_SubRoute_Index").Value
                        If Me.grdTransportIODKPI.Rows(k).Cells("col_IODKPI_Province_index").Value = Nothing Then
                            .Province_Index = ""
                        Else
                            .Province_Index = Me.grdTransportIODKPI.Rows(k).Cells("col_IODKPI_Province_index").Value
                        End If

                        Select Case objStatus
                            Case enuOperation_Type.FM_ADD
                                .Insert()
                            Case enuOperation_Type.FM_EDIT
                                ' Under FM_EDIT the IOD row's index comes from
                                ' col_CustomerTransportKPI_IOD_Index.
                                .CustomerTransportKPI_IOD_Index = Me.grdTransportIODKPI.Rows(k).Cells("col_CustomerTransportKPI_IOD_Index").Value
                                .CustomerTransportKPI_Index = _CustomerTransportKPI_Index
                                .Update()
                        End Select
                    End With
                Next

            End If

            ' Add ms_CustomerTransportKPI_GR
            Dim w_CustomerTransportKPI_GR As New ms_CustomerTransportKPI_GR

            ' Same per-row pattern again, over the col_GRKPI_ columns of grdTransportGRKPI.
            If Me.grdTransportGRKPI.RowCount > 0 Then
                For L As Integer = 0 To Me.grdTransportGRKPI.Rows.Count - 1
                    With w_CustomerTransportKPI_GR
                        .CustomerTransportKPI_GR_Index = ""
                        .CustomerTransportKPI_Index = w_CustomerTransportKPI_Index
                        .Customer_Index = Customer_Index

                        If Me.grdTransportGRKPI.Rows(L).Cells("col_GRKPI_Time_Value_Option1").Value = Nothing Then
                            .Time_Value_Option1 = 0
                        Else
                            .Time_Value_Option1 = Me.grdTransportGRKPI.Rows(L).Cells("col_GRKPI_Time_Value_Option1").Value
                        End If

                        If Me.grdTransportGRKPI.Rows(L).Cells("col_GRKPI_Time_Value_Option2").Value = Nothing Then
                            .Time_Value_Option2 = 0
                        Else
                            .Time_Value_Option2 = Me.grdTransportGRKPI.Rows(L).Cells("col_GRKPI_Time_Value_Option2").Value
                        End If

                        If Me.grdTransportGRKPI.Rows(L).Cells("col_GRKPI_Time_UrgentJob").Value = Nothing Then
                            .Time_UrgentJob = 0
                        Else
                            .Time_UrgentJob = Me.grdTransportGRKPI.Rows(L).Cells("col_GRKPI_Time_UrgentJob").Value
                        End If

                        If Me.grdTransportGRKPI.Rows(L).Cells("col_GRKPI_KPI_Value").Value = Nothing Then
                            .KPI_Value = 0
                        Else
                            .KPI_Value = CDbl(Me.grdTransportGRKPI.Rows(L).Cells("col_GRKPI_KPI_Value").Value)
                        End If

                        .SubRoute_Index = Me.grdTransportGRKPI.Rows(L).Cells("col_GRKPI_SubRoute_Index").Value
                        .Route_Index = Me.grdTransportGRKPI.Rows(L).Cells("col_GRKPI_SubRoute_Index").Value
                        If Me.grdTransportGRKPI.Rows(L).Cells("col_GRKPI_Province_Index").Value = Nothing Then
                            .Province_Index = ""
                        Else
                            .Province_Index = Me.grdTransportGRKPI.Rows(L).Cells("col_GRKPI_Province_Index").Value
                        End If

                        Select Case objStatus
                            Case enuOperation_Type.FM_ADD
                                .Insert()
                            Case enuOperation_Type.FM_EDIT
                                ' Under FM_EDIT the GR row's index comes from
                                ' col_CustomerTransportKPI_GR_Index.
                                .CustomerTransportKPI_GR_Index = Me.grdTransportGRKPI.Rows(L).Cells("col_CustomerTransportKPI_GR_Index").Value
                                .CustomerTransportKPI_Index = _CustomerTransportKPI_Index
                                .Update()
                        End Select
                    End With
                Next

            End If

            ' The form closes only when the information message returns OK. Otherwise it stays
            ' open, and because objStatus is not changed here, another click in add mode runs
            ' Insert again.
            If W_Language.W_MSG_Information_ByIndex(1) = Windows.Forms.DialogResult.OK Then
                Me.Close()
            End If

        Catch ex As Exception
            ' A conversion or data-layer exception anywhere above ends the save here; records
            ' written before the failure remain.
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Fills grdHoliday with the customer's holidays, optionally narrowed by the search box. The
    ''' filter is built as a SQL fragment starting with " and". It is passed together with
    ''' Customer_Index to GetAllAsDataTable, whose DataTable becomes the grid's data source. Errors
    ''' are rethrown to the caller.
    ''' </summary>
    Sub getHoliday()
        Try
            ' Clear & Show 
            Me.grdHoliday.AutoGenerateColumns = False

            Try
                Dim strWhere As String = ""

                ' An empty or whitespace-only key leaves strWhere empty, so every holiday of the
                ' customer is listed. A SelectedIndex outside 0 to 3, including -1 when nothing is
                ' selected, also adds no filter.
                If txtSearchKey.Text.Trim() <> "" Then
                    Select Case Me.cboSearchHoliday.SelectedIndex
                        Case 0  ' Holiday index 
                            ' Single quotes are doubled so the text stays inside the SQL literal;
                            ' for example, New Year's becomes 'New Year''s'.
                            strWhere &= " and Holiday_index ='" & txtSearchKey.Text.Replace("'", "''").Trim & "' "
                        Case 1  ' Holiday 
                            ' A prefix match: the trailing % finds every description starting with
                            ' the key.
                            strWhere &= " and description like '" & txtSearchKey.Text.Replace("'", "''").Trim & "%' "
                        Case 2  ' Holiday date
                            ' CDate parses the key under the current culture, and the result is
                            ' rewritten in month/day/year order. Text that is not a date throws,
                            ' and the error propagates out of getHoliday. No escaping is needed
                            ' here, since only the formatted date reaches the SQL.
                            strWhere &= "  AND holiday_Date='" & Format(CDate(txtSearchKey.Text), "MM/dd/yyyy").ToString & "'"
                        Case 3  ' Holiday id
                            strWhere &= " and Holiday_ID = '" & txtSearchKey.Text.Replace("'", "''").Trim & "' "
                    End Select
                End If

                Dim w_ms_Holiday_Customer As New ms_Holiday_Customer

                ' The query result is read from the DataTable property after the call, not from a
                ' return value.
                w_ms_Holiday_Customer.GetAllAsDataTable(Customer_Index, strWhere)
                Me.grdHoliday.DataSource = w_ms_Holiday_Customer.DataTable
            Catch ex As Exception
                ' Both handlers rethrow, so the caller decides how errors are shown.
                Throw ex
            End Try
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
