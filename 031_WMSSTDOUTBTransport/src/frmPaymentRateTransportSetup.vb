' Edits one transport payment rate for the customer, carrier, job type and region passed to the
' constructor. The rate has a header (payment group drop, trip or top-up, per-trip rate, minimum
' drop and rate, currency) and a grid of per-drop tiers. Load attaches numeric key filtering,
' fills the combo boxes, resolves the customer and carrier to their Id and name, and loads the
' saved header and tiers when TransportPayment_Index was set beforehand. Add Rate appends tiers
' one at a time, and the shared fields Max and CheckEndRate link Add Rate, the last-drop checkbox
' and Clear. Save validates, takes new indexes from the auto-number service where needed, and
' passes the header and all tier items to one transaction save.
Imports WMS_STD_Formula
Imports WMS_STD_Master
Imports WMS_STD_Master_Datalayer
Imports System.Data
Imports WMS_STD_OUTB_Transport_Datalayer
Imports System.Collections.Generic

Public Class frmPaymentRateTransportSetup
    ''' <summary>
    ''' True once the grid ends with an open-ended last tier, or once an existing payment has been
    ''' loaded. While True, Add Rate refuses new tiers until Clear resets it.
    ''' </summary>
    Private CheckEndRate As Boolean = False
    ''' <summary>
    ''' End drop of the most recently added tier. The next tier's start is derived as Max + 1, and
    ''' Add Rate rejects a To Drop equal to it.
    ''' </summary>
    Private Max As Double = 0
    ''' <summary>
    ''' Set by the constructor; getCustomer replaces it with the index found by lookup, or with
    ''' empty when none is found.
    ''' </summary>
    Private _Customer_Index As String = ""
    Private _TransportRegion_Index As String = ""

    Private _TransportJobType_Index As String = ""
    Private _Carrier_Index As String = ""
    ''' <summary>
    ''' Empty means a new payment. Save fills it from the auto-number service before the detail
    ''' items are built.
    ''' </summary>
    Private _TransportPayment_Index As String = ""

    ''' <summary>
    ''' Must be set before the form loads: grdShowService reads it once during Load to decide
    ''' whether to fetch saved data.
    ''' </summary>
    Property TransportPayment_Index() As String
        Get
            Return _TransportPayment_Index
        End Get
        Set(ByVal value As String)
            _TransportPayment_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Only stores the four keys. The combos are not bound yet, so selecting job type and region by
    ''' these indexes is left to grdShowService during Load.
    ''' </summary>
    Public Sub New(ByVal pstrCustomer_Index As String, ByVal pstrCarrier_Index As String, ByVal pstrTransportJobType_Index As String, ByVal pstrTransportRegion_Index As String)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        _Customer_Index = pstrCustomer_Index
        _Carrier_Index = pstrCarrier_Index

        _TransportJobType_Index = pstrTransportJobType_Index
        _TransportRegion_Index = pstrTransportRegion_Index

    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Order matters. Every combo must be bound before grdShowService sets SelectedValue on it, and
    ''' the unit combo is also needed there to turn each stored unit index into its description
    ''' text.
    ''' </summary>
    Private Sub frmServiceRateTransport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            AddCurrencyTextBox()

            Call getTransportJobType()
            Call getCurrency()
            Call getTransportRegion()
            Call getOverflowPerDropUnit()
            Call getCustomer()
            Call getCarrier()
            Call grdShowService()


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Looks up the carrier by the stored index and takes the first returned row. With no row, the
    ''' index and both text boxes are cleared, so Save sends an empty carrier index.
    ''' </summary>
    Private Sub getCarrier()
        Dim objCarrier As New ms_Carrier(ms_Carrier.enuOperation_Type.OpenLOV)
        Dim dtCarrier As New DataTable
        Try
            objCarrier.getPopup_Carrier("Carrier_Index", _Carrier_Index)
            dtCarrier = objCarrier.DataTable

            If dtCarrier.Rows.Count > 0 Then
                _Carrier_Index = dtCarrier.Rows(0)("Carrier_Index").ToString

                txtCarrier_Id.Text = dtCarrier.Rows(0)("Carrier_Id").ToString
                txtCarrier_Name.Text = dtCarrier.Rows(0)("Description").ToString

            Else
                _Carrier_Index = ""

                txtCarrier_Id.Text = ""
                txtCarrier_Name.Text = ""

            End If


        Catch ex As Exception
            ' Rethrown so the Load handler's catch shows the message.
            Throw ex
        Finally
            objCarrier = Nothing
            dtCarrier = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Selects the constructor's job type and region, then fills the header controls and rebuilds
    ''' the tier grid from the stored payment.
    ''' </summary>
    Private Sub grdShowService()


        Try
            ' Defaults currency to the first list item when nothing is selected, so ValidateData's
            ' currency check can pass.
            If cboCurrency.SelectedValue Is Nothing Then
                cboCurrency.SelectedIndex = 0
            End If
            cboTransportJobType.SelectedValue = _TransportJobType_Index
            cboTransportRegion.SelectedValue = _TransportRegion_Index


            ' New payment: selections are set but there is nothing stored to load.
            If _TransportPayment_Index = "" Then
                Exit Sub
            End If

            ' A loaded grid counts as closed, so the user must Clear before Add Rate accepts new
            ' tiers.
            CheckEndRate = True

            'แสดงหัว 
            Dim obj As New svar_TransportPayment
            Dim dt As New DataTable
            obj.GetAllAsDataTable(_TransportPayment_Index)
            dt = obj.GetDataTable

            ' The header query is expected to return one row; if several come back, the last row's
            ' values remain in the controls.
            For Each rowData As DataRow In dt.Rows
                txtRateTransportPerTrip.Text = rowData("RateTransportPerTrip")

                txtMinimum_Drop.Text = rowData("Minimum_Drop")
                txtMinimum_Rate.Text = rowData("Minimum_Rate")

                ' Group id to radio button: 1 drop, 2 trip, 3 top-up, the same mapping Save uses
                ' when writing TransportPaymentGroup_Id.
                Select Case rowData("TransportPaymentGroup_Id")
                    Case 1 ''drop
                        rdbTransportPaymentDrop.Checked = True

                    Case 2 ''trip
                        rdbTransportPaymentTrip.Checked = True

                    Case 3 ''ต้นทุน
                        rdbTransportPaymentTopUp.Checked = True

                End Select

                cboCurrency.SelectedValue = rowData("Currency_Index").ToString
            Next

            'แสดงตาราง
            Dim objDetail As New svar_TransportPaymentPerDropItem
            Dim dtDetail As New DataTable
            objDetail.GetAllAsDataTable(_TransportPayment_Index)
            dtDetail = objDetail.GetDataTable
            grdTransportPaymentPerDrop.Rows.Clear()
            For Each rowData As DataRow In dtDetail.Rows
                grdTransportPaymentPerDrop.Rows.Add()
                With grdTransportPaymentPerDrop.Rows(grdTransportPaymentPerDrop.RowCount - 1)
                    .Cells("col_QtyDropStart").Value = rowData("QtyDropStart")
                    ' A stored end of 0 marks the open-ended last tier and is shown as "=>"; Save
                    ' converts "=>" back to 0.
                    If rowData("QtyDropEnd").ToString = "0" Then
                        .Cells("col_QtyDropEnd").Value = "=>"
                    Else
                        .Cells("col_QtyDropEnd").Value = rowData("QtyDropEnd")

                    End If
                    .Cells("col_RateTransportPerDrop").Value = rowData("RateTransportPerDrop")
                    .Cells("col_isOverflow").Value = rowData("isOverflow")
                    .Cells("col_OverflowPerDrop").Value = rowData("OverflowPerDrop")
                    ' The unit combo serves as a lookup here: setting its value yields the
                    ' matching description for the hidden desc cell. The combo is left on the last
                    ' row's unit.
                    cboOverflowPerDropUnit.SelectedValue = rowData("OverflowPerDropUnit")
                    .Cells("Col_OverflowPerDropUnit").Value = rowData("OverflowPerDropUnit")
                    .Cells("Col_OverflowPerDropUnit_desc").Value = cboOverflowPerDropUnit.Text
                    .Cells("Col_OverflowRate").Value = rowData("OverflowRate")
                End With
            Next


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Routes key presses of every numeric input on the form through keypressed.
    ''' </summary>
    Public Sub AddCurrencyTextBox()
        Try

            AddHandler txtRateTransportPerTrip.KeyPress, AddressOf keypressed
            AddHandler txtPercent_TransportPaymentTopUp.KeyPress, AddressOf keypressed

            AddHandler txtFromDrop.KeyPress, AddressOf keypressed
            AddHandler txtToDrop.KeyPress, AddressOf keypressed
            AddHandler txtRateTransportPerDrop.KeyPress, AddressOf keypressed
            AddHandler txtOverflowPerDrop.KeyPress, AddressOf keypressed
            AddHandler txtOverflowRate.KeyPress, AddressOf keypressed

            AddHandler txtMinimum_Drop.KeyPress, AddressOf keypressed
            AddHandler txtMinimum_Rate.KeyPress, AddressOf keypressed


        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Whatever CurrencyOnly returns becomes e.Handled, and a True value makes the text box discard
    ''' the typed character.
    ''' </summary>
    Public Sub keypressed(ByVal o As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = CurrencyTextBox.CurrencyOnly(DirectCast(o, TextBox), e.KeyChar, True)
    End Sub


    ''' <summary>
    ''' Builds the unit list in memory: CBM as index 0 and KG as index 1. These integers are what
    ''' tiers store in OverflowPerDropUnit.
    ''' </summary>
    Private Sub getOverflowPerDropUnit()

        Dim dt As New DataTable

        Try
            dt.Columns.Add("Description", GetType(String))
            dt.Columns.Add("OverflowPerDropUnit_Index", GetType(Integer))
            Dim dr As DataRow


            dr = dt.NewRow
            dr("Description") = "CBM"
            dr("OverflowPerDropUnit_Index") = 0
            dt.Rows.Add(dr)

            dr = dt.NewRow
            dr("Description") = "กิโลกรัม (KG)"
            dr("OverflowPerDropUnit_Index") = 1
            dt.Rows.Add(dr)


            With cboOverflowPerDropUnit
                .DisplayMember = "Description"
                .ValueMember = "OverflowPerDropUnit_Index"
                .DataSource = dt

            End With
        Catch ex As Exception
            Throw ex
        Finally
            dt = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' BeginUpdate and EndUpdate stop the list from redrawing while the data source is bound.
    ''' </summary>
    Private Sub getTransportJobType()

        Dim obj As New ms_TransportJobType(ms_TransportJobType.enuOperation_Type.OpenLOV)
        Dim dt As New DataTable

        Try

            obj.GetAllAsDataTable()
            dt = obj.DataTable
            cboTransportJobType.BeginUpdate()
            With cboTransportJobType
                .DisplayMember = "Description"
                .ValueMember = "TransportJobType_Index"
                .DataSource = dt
            End With
            cboTransportJobType.EndUpdate()
        Catch ex As Exception
            Throw ex
        Finally
            obj = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Searches with two empty criteria and binds whatever list comes back as the currency choices.
    ''' </summary>
    Private Sub getCurrency()
        Dim obj As New svms_Currency(svms_Currency.enuOperation_Type.OpenLOV)
        Dim dt As New DataTable

        Try

            obj.SearchData_Click("", "")
            dt = obj.DataTable
            With cboCurrency
                .DisplayMember = "Description"
                .ValueMember = "Currency_Index"
                .DataSource = dt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            obj = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Loads the region list with an empty filter and binds it; grdShowService then selects the
    ''' constructor's region.
    ''' </summary>
    Private Sub getTransportRegion()
        Dim obj As New ms_TransportRegion(ms_TransportRegion.enuOperation_Type.OpenLOV)
        Dim dt As New DataTable

        Try

            obj.GetAllAsDataTable("")
            dt = obj.DataTable
            With cboTransportRegion
                .DisplayMember = "Description"
                .ValueMember = "TransportRegion_Index"
                .DataSource = dt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            obj = Nothing
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as getCarrier. When nothing is found, Customer_Id stays empty and ValidateData
    ''' blocks both Add Rate and Save.
    ''' </summary>
    Private Sub getCustomer()
        Dim objCustomer As New ms_Customer(ms_Customer.enuOperation_Type.OpenLOV)
        Dim dtCustomer As New DataTable
        Try
            objCustomer.getPopup_Customer("Customer_Index", _Customer_Index.ToString)
            dtCustomer = objCustomer.DataTable

            If dtCustomer.Rows.Count > 0 Then
                _Customer_Index = dtCustomer.Rows(0)("Customer_Index").ToString

                txtCustomer_Id.Text = dtCustomer.Rows(0)("Customer_Id").ToString
                txtCustomer_Name.Text = dtCustomer.Rows(0)("Customer_Name").ToString

            Else
                _Customer_Index = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If


        Catch ex As Exception
            Throw ex
        Finally
            objCustomer = Nothing
            dtCustomer = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Appends one tier built from the input boxes, after common validation and range checks, and
    ''' then moves From Drop on to the next start value.
    ''' </summary>
    Private Sub btnAddRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddRate.Click
        Try
            If Not ValidateData() Then
                Exit Sub
            End If

            If CheckEndRate = True Then
                W_Language.W_MSG_Information_ByIndex(300013) 'กรุณาคลิกปุ่ม[SAVE]ก่อนทำรายการใหม่
                Exit Sub
            End If

            Dim msg As String = W_Language.GetMessage_Data("300159")

            ' When the last-tier box is checked, To Drop is hidden but must still hold a value,
            ' because Max is taken from it below.
            If ChkDropLast.Checked = True Then
                If txtToDrop.Text = "" Or txtFromDrop.Text = "" Then
                    W_Language.W_MSG_Information(msg & " : " & lblDropCount.Text)
                    Exit Sub
                End If
            End If

            If ChkDropLast.Checked = False Then
                ' A normal tier's To must exceed its From and differ from the previous Max.
                ' Example: after tier 1–10, Max is 10 and From is 11; To 11 is rejected as equal
                ' to From, and To 20 is accepted.
                If Convert.ToDouble(txtToDrop.Text.ToString) < Convert.ToDouble(txtFromDrop.Text.ToString) Or txtToDrop.Text = "" Or txtToDrop.Text = Max Or txtToDrop.Text = txtFromDrop.Text Then
                    W_Language.W_MSG_Information(msg & " : " & lblDropCount.Text)
                    Exit Sub
                End If
            End If

            ' Non-numeric text is set to 0 so the next check rejects it with the rate label.
            If Not IsNumeric(txtRateTransportPerDrop.Text) Then
                txtRateTransportPerDrop.Text = 0
            End If
            If txtRateTransportPerDrop.Text <= 0 Then
                W_Language.W_MSG_Information(msg & " : " & lblRateTransportPerDrop.Text)
                Exit Sub
            End If

            ' Normalised to 0 the same way, but the positive check only applies when overflow is
            ' ticked.
            If Not IsNumeric(txtOverflowRate.Text) Then
                txtOverflowRate.Text = 0
            End If

            If chkOverflow.Checked = True Then
                If txtOverflowRate.Text <= 0 Then
                    W_Language.W_MSG_Information(msg & " : " & lblOverflowRate.Text & " Overlow")
                    Exit Sub
                End If
            Else
                ' With overflow off, both overflow values are zeroed so the tier stores zeros.
                txtOverflowRate.Text = "0"
                txtOverflowPerDrop.Text = "0"
            End If


            ' The row is added only after every check above has passed.
            grdTransportPaymentPerDrop.Rows.Add()
            Dim intRowIndex As Integer = grdTransportPaymentPerDrop.Rows.Count - 1

            With grdTransportPaymentPerDrop.Rows(intRowIndex)
                .Cells("col_QtyDropStart").Value = txtFromDrop.Text.ToString
                .Cells("col_QtyDropEnd").Value = txtToDrop.Text.ToString

                ' The last tier shows "=>" as its end and sets CheckEndRate, which blocks any
                ' further tiers.
                If ChkDropLast.Checked = True Then
                    CheckEndRate = True
                    .Cells("col_QtyDropEnd").Value = "=>"
                Else
                    CheckEndRate = False

                End If

                ' Example: To 20 gives Max 20 and a new From of 21. For a last tier, From is set
                ' back to Max itself.
                Max = Convert.ToDouble(txtToDrop.Text.ToString)
                Dim strBegin As String = CalculateBegin(Max)
                txtFromDrop.Text = strBegin
                If ChkDropLast.Checked Then txtFromDrop.Text = Max
                ' Amounts are stored as text rounded to two decimals; Save parses them back with
                ' CDbl.
                .Cells("col_RateTransportPerDrop").Value = FormatNumber(CDbl(txtRateTransportPerDrop.Text), 2)
                .Cells("col_isOverflow").Value = chkOverflow.Checked
                .Cells("col_OverflowPerDrop").Value = FormatNumber(CDbl(txtOverflowPerDrop.Text), 2)
                .Cells("Col_OverflowPerDropUnit_desc").Value = cboOverflowPerDropUnit.Text.ToString
                ' The hidden unit cell keeps the index as a string, and Save converts it with
                ' CInt.
                .Cells("Col_OverflowPerDropUnit").Value = cboOverflowPerDropUnit.SelectedValue.ToString
                .Cells("col_OverflowRate").Value = FormatNumber(CDbl(txtOverflowRate.Text), 2)

            End With

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the start of the next tier, one past the given end: 10 gives 11. Callers put the
    ''' result into text boxes.
    ''' </summary>
    Function CalculateBegin(ByVal MAX As Double) As Double
        Try

            Dim strValue As Double
            strValue = MAX + 1
            Return strValue
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Checking hides To Drop, locks From Drop and picks its start value. Unchecking shows To Drop
    ''' again and sets both boxes to one past the last tier's end.
    ''' </summary>
    Private Sub ChkDropLast_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkDropLast.CheckedChanged
        Try
            Dim Begin As String
            If ChkDropLast.Checked = True Then
                txtToDrop.Visible = False

                If txtFromDrop.Text = "0" Then
                    txtFromDrop.ReadOnly = True

                    ' Starting from "0" with the KG unit selected (index 1), the first drop
                    ' becomes 1.
                    If cboOverflowPerDropUnit.SelectedValue = "1" Then
                        txtFromDrop.Text = "1"
                    End If
                Else
                    txtFromDrop.ReadOnly = True

                End If

                ' Continues from the last tier: if it ends at 30, From becomes 31.
                If grdTransportPaymentPerDrop.Rows.Count >= 1 And CheckEndRate = False Then
                    txtFromDrop.Text = CDbl(grdTransportPaymentPerDrop.Rows(grdTransportPaymentPerDrop.Rows.Count - 1).Cells("col_QtyDropEnd").Value.ToString) + 1
                End If
                ' If the grid is already closed by a last tier, From is reset to 1.
                If grdTransportPaymentPerDrop.Rows.Count >= 1 And CheckEndRate = True Then
                    txtFromDrop.Text = "1"
                End If

            Else

                ' Unchecking after tier ending at 30 sets both From and To to 31, so the user must
                ' raise To before Add Rate accepts it.
                If grdTransportPaymentPerDrop.Rows.Count >= 1 And CheckEndRate = False Then
                    Max = Convert.ToDouble(grdTransportPaymentPerDrop.Rows(grdTransportPaymentPerDrop.Rows.Count - 1).Cells("col_QtyDropEnd").Value.ToString)
                    Begin = CalculateBegin(Max)
                    txtFromDrop.Text = Begin
                    txtToDrop.Text = Begin
                End If

                txtFromDrop.ReadOnly = True
                txtToDrop.Visible = True
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Resets the tier grid and every rate input, and reopens the table for new tiers. The first
    ''' new tier starts one above the minimum drop: a minimum of 5 gives From 6.
    ''' </summary>
    Private Sub btnClearRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearRate.Click
        Try

            grdTransportPaymentPerDrop.Rows.Clear()
            txtRateTransportPerDrop.Text = "0"
            cboOverflowPerDropUnit.Enabled = True

            CheckEndRate = False
            txtFromDrop.Visible = True
            txtToDrop.Visible = True
            If IsNumeric(txtMinimum_Drop.Text) Then
                txtFromDrop.Text = CDbl(txtMinimum_Drop.Text) + 1
            Else
                txtFromDrop.Text = "1"
            End If

            txtToDrop.Text = "0"
            Max = 0
            txtRateTransportPerTrip.Text = "0"
            txtPercent_TransportPaymentTopUp.Text = "0"
            txtOverflowRate.Text = "0"
            txtOverflowPerDrop.Text = "0"
            chkOverflow.Checked = False
            ' Setting this to False raises ChkDropLast_CheckedChanged, which shows To Drop again
            ' and keeps From read-only.
            ChkDropLast.Checked = False

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The tier group box is usable only while the drop payment mode is selected.
    ''' </summary>
    Private Sub rdbTransportPaymentDrop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbTransportPaymentDrop.CheckedChanged
        Try
            grbTransportPaymentPerDrop.Enabled = rdbTransportPaymentDrop.Checked
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Runs the checks in order and stops at the first failure, showing message 300159 with the
    ''' field's label and returning False. Mode rules: top-up needs a positive percent, trip needs a
    ''' positive per-trip rate, drop needs a numeric minimum drop and rate. Called by Add Rate and
    ''' Save.
    ''' </summary>
    Private Function ValidateData() As Boolean

        Dim blnFlag As Boolean = True
        Dim strMessage As String

        Try
            strMessage = W_Language.GetMessage_Data("300159")
            If txtCustomer_Id.Text = "" Then
                W_Language.W_MSG_Information(strMessage & " : " & lblCustomer.Text)
                Return False
            End If

            ' SelectedValue is Nothing when the list has no selected item, for example an empty or
            ' unbound list.
            If cboTransportRegion.SelectedValue Is Nothing Then
                W_Language.W_MSG_Information(strMessage & " : " & lblTransportRegion.Text)
                Return False
            End If

            If cboTransportJobType.SelectedValue Is Nothing Then
                W_Language.W_MSG_Information(strMessage & " : " & lblTransportJobType.Text)
                Return False
            End If

            If cboCurrency.SelectedValue Is Nothing Then
                W_Language.W_MSG_Information(strMessage & " : " & lblCurrency.Text)
                Return False
            End If

            If cboOverflowPerDropUnit.SelectedValue Is Nothing Then
                W_Language.W_MSG_Information(strMessage & " : Unit " & chkOverflow.Text)
                Return False
            End If

            ' Both numeric fields are checked in every mode, because Save converts the per-trip
            ' rate with CDbl whatever the mode.
            If Not IsNumeric(txtRateTransportPerTrip.Text) Then  'ถ้าไม่มีตัวเลข
                W_Language.W_MSG_Information(strMessage & " : " & lblRateTransportPerTrip.Text)
                Return False
            End If

            If Not IsNumeric(txtPercent_TransportPaymentTopUp.Text) Then
                W_Language.W_MSG_Information(strMessage & " : " & lblPercent_TransportPaymentTopUp.Text)
                Return False
            End If

            ' Top-up is whatever remains when neither drop nor trip is checked, the same
            ' fallthrough Save uses for group 3.
            If rdbTransportPaymentDrop.Checked = False Then
                If rdbTransportPaymentTrip.Checked = False Then
                    ' The percent is already known to be numeric from the check above, so it
                    ' compares with 0 as a number.
                    If txtPercent_TransportPaymentTopUp.Text <= 0 Then
                        W_Language.W_MSG_Information(strMessage & " : " & lblPercent_TransportPaymentTopUp.Text)
                        Return False
                    End If
                Else
                    If rdbTransportPaymentTrip.Checked = True Then
                        If txtRateTransportPerTrip.Text <= 0 Then
                            W_Language.W_MSG_Information(strMessage & " : " & lblRateTransportPerTrip.Text)
                            Return False
                        End If
                    End If
                End If
            Else ' Drop
                If rdbTransportPaymentDrop.Checked = True Then
                    If Not IsNumeric(txtMinimum_Drop.Text) Then
                        W_Language.W_MSG_Information(strMessage & " : " & lblMinimum_Drop.Text)
                        Return False
                    End If


                    If Not IsNumeric(txtMinimum_Rate.Text) Then
                        W_Language.W_MSG_Information(strMessage & " : " & lblMinimum_Rate.Text)
                        Return False
                    End If

                End If
            End If


            Return True

        Catch ex As Exception
            Throw ex
        End Try


    End Function

    ''' <summary>
    ''' Builds the header from the form, picks the payment group, gets indexes for a new payment,
    ''' converts each grid row into a detail item, then saves header and items together.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim blnFlag As Boolean = True
        Dim strMessage As String
        Try

            If Not ValidateData() Then
                Exit Sub
            End If

            'เพิ่มข้อมูล Transaction
            Dim objHeader As New svar_TransportPayment

            ' Empty for a new payment; replaced below with an auto-numbered index.
            objHeader.TransportPayment_Index = _TransportPayment_Index

            objHeader.Customer_Index = _Customer_Index
            objHeader.Carrier_Index = _Carrier_Index
            objHeader.TransportRegion_Index = cboTransportRegion.SelectedValue
            objHeader.TransportJobType_Index = cboTransportJobType.SelectedValue
            objHeader.Currency_Index = cboCurrency.SelectedValue

            objHeader.RateTransportPerTrip = CDbl(txtRateTransportPerTrip.Text)

            ' Copied from the text boxes; ValidateData checks these as numeric only in drop mode.
            objHeader.Minimum_Drop = txtMinimum_Drop.Text
            objHeader.Minimum_Rate = txtMinimum_Rate.Text

            strMessage = W_Language.GetMessage_Data("300159")
            ' Drop mode needs at least one tier. In the other modes any rows in the grid are still
            ' saved as items.
            If rdbTransportPaymentDrop.Checked = True Then
                If grdTransportPaymentPerDrop.RowCount = 0 Then
                    W_Language.W_MSG_Information(strMessage & " : " & grbTransportPaymentPerDrop.Text)
                    Exit Sub
                End If
                objHeader.TransportPaymentGroup_Id = 1
                objHeader.Description = rdbTransportPaymentDrop.Text
            ElseIf Not rdbTransportPaymentTrip.Checked Then
                objHeader.TransportPaymentGroup_Id = 3
                objHeader.Description = rdbTransportPaymentTopUp.Text
            ElseIf rdbTransportPaymentTrip.Checked = True Then
                objHeader.TransportPaymentGroup_Id = 2
                objHeader.Description = rdbTransportPaymentTrip.Text
            End If

            Dim objAutoNumber As New Sy_AutoNumber
            ' A new payment gets its index before the loop, so every detail item carries the same
            ' parent index.
            Select Case _TransportPayment_Index
                Case ""
                    _TransportPayment_Index = objAutoNumber.getSys_Value("TransportPayment_Index")
                    objHeader.TransportPayment_Index = _TransportPayment_Index


                Case Else

            End Select

            'Add Transaction Detail
            Dim lstData As New List(Of svar_TransportPaymentPerDropItem)


            For intRow As Integer = 0 To grdTransportPaymentPerDrop.RowCount - 1

                Dim rowDetail As New svar_TransportPaymentPerDropItem
                Dim rowData As DataGridViewRow = grdTransportPaymentPerDrop.Rows(intRow)
                rowDetail.TransportPayment_Index = _TransportPayment_Index
                ' Each tier row gets its own index from the auto-number service.
                rowDetail.TransportPaymentPerDropItem_Index = objAutoNumber.getSys_Value("TransportPaymentPerDropItem_Index")

                rowDetail.QtyDropStart = CDbl(rowData.Cells("col_QtyDropStart").Value)

                ' "=>" marks the open-ended last tier and is stored as 0, the reverse of
                ' grdShowService's display rule.
                If rowData.Cells("col_QtyDropEnd").Value.ToString = "=>" Then
                    rowDetail.QtyDropEnd = 0
                Else
                    rowDetail.QtyDropEnd = CDbl(rowData.Cells("col_QtyDropEnd").Value)

                End If

                rowDetail.RateTransportPerDrop = CDbl(rowData.Cells("col_RateTransportPerDrop").Value)
                rowDetail.isOverflow = CBool(rowData.Cells("col_isOverflow").Value)
                rowDetail.OverflowPerDrop = CDbl(rowData.Cells("col_OverflowPerDrop").Value)
                rowDetail.OverflowPerDropUnit = CInt(rowData.Cells("col_OverflowPerDropUnit").Value)
                rowDetail.OverflowRate = CDbl(rowData.Cells("col_OverflowRate").Value)
                lstData.Add(rowDetail)
            Next
            objAutoNumber = Nothing


            'Save Data
            Dim strStatus As String = ""
            ' Header and items go to the transaction object in Save_Master mode. SaveData returns
            ' "PASS" on success and otherwise returns the text shown to the user.
            Dim objTransportPayment As New svar_TransportPaymentTransaction(svar_TransportPaymentTransaction.enuOperation_Type.Save_Master, objHeader, lstData)
            strStatus = objTransportPayment.SaveData()

            If strStatus = "PASS" Then
                W_Language.W_MSG_Information_ByIndex(1)
                Me.Close()
            Else
                W_Language.W_MSG_Information(strStatus)
            End If

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the first tier's start one above the minimum: a minimum of 3 sets From to 4.
    ''' Non-numeric text leaves From unchanged. This also runs when grdShowService fills the minimum
    ''' during Load.
    ''' </summary>
    Private Sub txtMinimum_Drop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMinimum_Drop.TextChanged
        Try
            If IsNumeric(txtMinimum_Drop.Text) Then
                txtFromDrop.Text = CDbl(txtMinimum_Drop.Text) + 1
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
