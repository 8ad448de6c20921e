' Edits one transport charge for a customer, job type and region: its charge group (per drop, per
' trip or top-up percent), rates, minimums and currency, plus a table of drop-count tiers, each
' with a per-drop rate and optional overflow charges. The constructor stores the three keys. Load
' then attaches numeric key filtering, binds the lookup combos, resolves the customer, and calls
' grdShowService, which fills the fields and grid only when TransportCharge_Index was set before
' the form was shown. btnAddRate appends tiers one at a time and uses MaxDrop and CheckEndRate to
' carry the next start and whether an open-ended last tier has closed the table. btnSave
' validates, numbers a new charge if needed, turns every grid row into an item, and passes header
' and items to one transaction whose "PASS" result closes the form.
Imports WMS_STD_OUTB_Transport_Datalayer
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master

Public Class frmServiceRateTransportSetup
    ''' <summary>
    ''' True once the grid ends with an open-ended tier (end shown as "=&gt;"), and also whenever an
    ''' existing charge is loaded; while True, btnAddRate adds no tier until btnClearRate resets it.
    ''' </summary>
    Dim CheckEndRate As Boolean = False
    ''' <summary>
    ''' Upper drop count of the most recent tier added; btnAddRate rejects a new end equal to it,
    ''' and CalculateBegin(MaxDrop) gives the next start, e.g. 10 gives 11.
    ''' </summary>
    Dim MaxDrop As Double = 0
    ''' <summary>
    ''' Set by the constructor, then replaced by getCustomer with the index read back from the
    ''' lookup, or "" when no customer row matched.
    ''' </summary>
    Private _Customer_Index As String = ""
    Private _TransportRegion_Index As String = ""
    Private _TransportJobType_Index As String = ""

    ''' <summary>
    ''' Empty means a new charge: grdShowService loads nothing and btnSave draws a new index from
    ''' the auto-number service. To edit a stored charge, callers set this before the form loads.
    ''' </summary>
    Private _TransportCharge_Index As String = ""
    Public Property TransportCharge_Index() As String
        Get
            Return _TransportCharge_Index
        End Get
        Set(ByVal Value As String)
            _TransportCharge_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Only stores the keys; combo selection and customer lookup wait for Load, when the combos
    ''' have data sources.
    ''' </summary>
    Public Sub New(ByVal pstrCustomer_Index As String, ByVal pstrTransportJobType_Index As String, ByVal pstrTransportRegion_Index As String)
        Call InitializeComponent()
        _Customer_Index = pstrCustomer_Index
        _TransportJobType_Index = pstrTransportJobType_Index
        _TransportRegion_Index = pstrTransportRegion_Index
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Order matters: the get* methods must bind the combos before grdShowService sets
    ''' SelectedValue on them and uses cboOverflowPerDropUnit to turn unit values into display text.
    ''' </summary>
    Private Sub frmServiceRateTransport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Call AddCurrencyTextBox()

            Call getTransportJobType()
            Call getCurrency()
            Call getTransportRegion()
            Call getOverflowPerDropUnit()
            Call getCustomer()

            Call grdShowService()
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the constructor's job type and region, then, for an existing charge, copies the
    ''' header fields and rebuilds the tier grid from stored items. Errors are rethrown to Load,
    ''' which shows them.
    ''' </summary>
    Private Sub grdShowService()
        Try
            Dim _SelectedRow As DataGridViewRow

            ' Falls back to the first currency when none is selected; with an empty currency list,
            ' index 0 raises an exception that reaches Load's handler.
            If cboCurrency.SelectedValue Is Nothing Then
                cboCurrency.SelectedIndex = 0
            End If

            cboTransportJobType.SelectedValue = _TransportJobType_Index
            cboTransportRegion.SelectedValue = _TransportRegion_Index

            ' New charge: stop after the default selections, leaving CheckEndRate False so tiers
            ' can be added.
            If _TransportCharge_Index = "" Then
                Exit Sub
            End If
            ' A loaded table counts as closed, so adding tiers requires Clear Rate first.
            CheckEndRate = True
            Dim clsServiceRateTransport As New svar_TransportCharge
            Dim dtTransportCharge As New DataTable

            clsServiceRateTransport.GetAllAsDataTable(_TransportCharge_Index)

            dtTransportCharge = clsServiceRateTransport.GetDataTable
            ' If several rows come back, each field ends up holding the last row's value.
            For Each drTransportCharge As DataRow In dtTransportCharge.Rows
                txtRateTransportPerTrip.Text = drTransportCharge.Item("RateTransportPerTrip")
                txtPercent_TransportChargeTopUp.Text = drTransportCharge.Item("Percent_TransportChargeTopUp")
                ' Setting Minimum_Drop fires txtMinimum_Drop_TextChanged, which moves the tier
                ' start box to that minimum plus one.
                txtMinimum_Drop.Text = drTransportCharge.Item("Minimum_Drop")
                txtMinimum_Rate.Text = drTransportCharge.Item("Minimum_Rate")
                Dim TransportChargeGroup_Id = drTransportCharge.Item("TransportChargeGroup_Id")
                ' Group ids map to radio buttons: 1 per drop, 2 per trip, 3 top-up; btnSave writes
                ' the same ids. Any other id leaves the radio buttons unchanged.
                If TransportChargeGroup_Id = 1 Then
                    rdbTransportChargeDrop.Checked = True
                ElseIf TransportChargeGroup_Id = 2 Then
                    rdbTransportChargeTrip.Checked = True
                ElseIf TransportChargeGroup_Id = 3 Then
                    rdbTransportChargeTopUp.Checked = True
                End If
                cboCurrency.SelectedValue = drTransportCharge.Item("Currency_Index").ToString

            Next
            Dim clsServiceTransportChargePerDropItem As New svar_TransportChargePerDropItem
            Dim dtTransportChargePerDropItem As New DataTable

            clsServiceTransportChargePerDropItem.GetAllAsDataTable(_TransportCharge_Index)
            dtTransportChargePerDropItem = clsServiceTransportChargePerDropItem.GetDataTable


            ' Grid is emptied first so reloading never duplicates tiers.
            grdTransportChargePerDrop.Rows.Clear()
            For Each drTransportChargePerDrop As DataRow In dtTransportChargePerDropItem.Rows
                grdTransportChargePerDrop.Rows.Add()
                _SelectedRow = grdTransportChargePerDrop.Rows(grdTransportChargePerDrop.RowCount - 1)
                _SelectedRow.Cells("col_QtyDropStart").Value = drTransportChargePerDrop.Item("QtyDropStart")
                ' A stored end of 0 marks the open-ended tier; it is shown as "=>", the same
                ' marker btnAddRate writes and btnSave turns back into 0.
                If drTransportChargePerDrop.Item("QtyDropEnd").ToString = "0" Then
                    _SelectedRow.Cells("col_QtyDropEnd").Value = "=>"
                Else
                    _SelectedRow.Cells("col_QtyDropEnd").Value = drTransportChargePerDrop.Item("QtyDropEnd")

                End If

                _SelectedRow.Cells("col_RateTransportPerDrop").Value = drTransportChargePerDrop.Item("RateTransportPerDrop")
                _SelectedRow.Cells("col_isOverflow").Value = drTransportChargePerDrop.Item("isOverflow")
                _SelectedRow.Cells("col_OverflowPerDrop").Value = drTransportChargePerDrop.Item("OverflowPerDrop")
                ' The combo serves as a lookup: setting its value makes its Text the unit
                ' description for the display column, and it is left showing the last row's unit.
                cboOverflowPerDropUnit.SelectedValue = drTransportChargePerDrop.Item("OverflowPerDropUnit")
                _SelectedRow.Cells("Col_OverflowPerDropUnit").Value = drTransportChargePerDrop.Item("OverflowPerDropUnit")
                _SelectedRow.Cells("Col_OverflowPerDropUnit_desc").Value = cboOverflowPerDropUnit.Text

                _SelectedRow.Cells("Col_OverflowRate").Value = drTransportChargePerDrop.Item("OverflowRate")
                _SelectedRow = Nothing
            Next


        Catch ex As Exception
            Throw ex

        End Try
    End Sub

    ''' <summary>
    ''' Routes every amount and drop box through keypressed; Load calls this once, and calling it
    ''' again would attach each handler twice.
    ''' </summary>
    Public Sub AddCurrencyTextBox()
        Try
            AddHandler txtRateTransportPerTrip.KeyPress, AddressOf keypressed
            AddHandler txtPercent_TransportChargeTopUp.KeyPress, AddressOf keypressed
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

    Public Sub keypressed(ByVal o As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Setting Handled to True drops the key, so CurrencyOnly's result decides which characters
        ' reach the box.
        e.Handled = CurrencyTextBox.CurrencyOnly(CType(o, System.Windows.Forms.TextBox), e.KeyChar, True)
    End Sub
    ''' <summary>
    ''' Builds a fixed two-entry unit list in memory with values 0 and 1; these integers are what
    ''' grid rows and saved items carry as OverflowPerDropUnit.
    ''' </summary>
    Private Sub getOverflowPerDropUnit()

        Dim dt As New DataTable
        Try
            dt.Columns.Add("Description", GetType(String))
            dt.Columns.Add("OverflowPerDropUnit_Index", GetType(Int32))

            Dim dr As DataRow
            dr = dt.NewRow()
            dr.Item("Description") = "CBM"
            dr.Item("OverflowPerDropUnit_Index") = 0
            dt.Rows.Add(dr)

            dr = dt.NewRow()
            dr.Item("Description") = "กิโลกรัม (KG)"
            dr.Item("OverflowPerDropUnit_Index") = 1
            dt.Rows.Add(dr)
            With cboOverflowPerDropUnit
                .DisplayMember = "Description"
                .ValueMember = "OverflowPerDropUnit_Index"
                .DataSource = dt
            End With

        Catch ex As Exception
            Throw ex
        Finally
            ' Only the local reference is cleared; the combo keeps the table as its data source.
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Binds job types from a full search; BeginUpdate/EndUpdate hold redraw while the data source
    ''' is attached.
    ''' </summary>
    Private Sub getTransportJobType()
        Dim clsTransportJobType As New ms_TransportJobType(ms_TransportJobType.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Try
            clsTransportJobType.GetAllAsDataTable()
            dt = clsTransportJobType.DataTable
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
            clsTransportJobType = Nothing
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Currency search with both filters empty; grdShowService and ValidateData rely on this list
    ''' having a selection.
    ''' </summary>
    Private Sub getCurrency()
        Dim clsCurrency As New svms_Currency(svms_Currency.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Try
            clsCurrency.SearchData_Click("", "")
            dt = clsCurrency.DataTable
            With cboCurrency
                .DisplayMember = "Description"
                .ValueMember = "Currency_Index"
                .DataSource = dt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            clsCurrency = Nothing
            dt = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Region search with an empty filter, bound by TransportRegion_Index so the constructor's key
    ''' can select it.
    ''' </summary>
    Private Sub getTransportRegion()
        Dim clsTransportRegion As New ms_TransportRegion(ms_TransportRegion.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Try
            clsTransportRegion.GetAllAsDataTable("")
            dt = clsTransportRegion.DataTable
            With cboTransportRegion
                .DisplayMember = "Description"
                .ValueMember = "TransportRegion_Index"
                .DataSource = dt
            End With
        Catch ex As Exception
            Throw ex
        Finally
            clsTransportRegion = Nothing
            dt = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Resolves the constructor's customer index into id and name for display.
    ''' </summary>
    Private Sub getCustomer()
        Dim clsCustomer As New ms_Customer(ms_Customer.enuOperation_Type.SEARCH)
        Dim dt As New DataTable

        Try
            ' Searches by Customer_Index; the first matching row fills the boxes. When nothing
            ' matches, the boxes are cleared, and ValidateData then blocks Add Rate and Save
            ' because Customer_Id is empty.
            clsCustomer.getPopup_Customer("Customer_Index", _Customer_Index.ToString)
            dt = clsCustomer.DataTable
            If (dt.Rows.Count > 0) Then
                _Customer_Index = dt.Rows(0).Item("Customer_Index").ToString()
                txtCustomer_Id.Text = dt.Rows(0).Item("Customer_Id").ToString()
                txtCustomer_Name.Text = dt.Rows(0).Item("Customer_Name").ToString()
            Else
                _Customer_Index = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""

            End If
        Catch ex As Exception
            Throw ex
        Finally
            clsCustomer = Nothing
            dt = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Appends one tier from the entry boxes after validation, then moves the start box on so
    ''' consecutive tiers follow each other without gaps.
    ''' </summary>
    Private Sub btnAddRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddRate.Click
        Try
            Dim mstrMessage As String
            Dim iCount As Integer
            Dim strTo As String
            If ValidateData() = False Then
                Exit Sub
            End If
            ' Once an open-ended tier exists no further tier may follow it.
            If CheckEndRate = True Then
                Call W_Language.W_MSG_Information_ByIndex(300013)
                Exit Sub
            End If

            Dim _SelectedRow As DataGridViewRow
            mstrMessage = W_Language.GetMessage_Data("300159")
            ' For the open-ended tier both From and To must still be filled in, even though To is
            ' hidden.
            If ChkDropLast.Checked Then
                If txtToDrop.Text = "" Or txtFromDrop.Text = "" Then
                    Call W_Language.W_MSG_Information(mstrMessage + " : " + lblDropCount.Text)
                    Exit Sub
                End If
            End If
            If Not ChkDropLast.Checked = True Then
                ' A bounded tier needs an end above its start that differs from the previous end,
                ' e.g. From 11 To 20 passes, while To 11 or To 5 is rejected.
                If Convert.ToDouble(txtToDrop.Text.ToString) < Convert.ToDouble(txtFromDrop.Text.ToString) Or txtToDrop.Text = "" Or txtToDrop.Text = MaxDrop Or txtToDrop.Text = txtFromDrop.Text Then
                    Call W_Language.W_MSG_Information(mstrMessage + " : " + lblDropCount.Text)

                    Exit Sub
                End If
            End If

            ' A non-numeric rate becomes 0, so the check below rejects it with a message naming
            ' the rate field.
            If Not IsNumeric(txtRateTransportPerDrop.Text) Then txtRateTransportPerDrop.Text = 0
            If txtRateTransportPerDrop.Text <= 0 Then
                Call W_Language.W_MSG_Information(mstrMessage + " : " + lblRateTransportPerDrop.Text)
                Exit Sub
            End If


            If Not IsNumeric(txtOverflowRate.Text) Then txtOverflowRate.Text = 0
            If chkOverflow.Checked = True Then

                ' With overflow on, the overflow rate must be positive; non-numeric input has
                ' already become 0 and fails here.
                If txtOverflowRate.Text <= 0 Then
                    Call W_Language.W_MSG_Information(mstrMessage + " : " + lblOverflowRate.Text + " Overlow")
                    Exit Sub
                End If
            Else
                ' Without overflow both overflow fields are reset to 0, so the row stores zeros.
                txtOverflowRate.Text = "0"
                txtOverflowPerDrop.Text = "0"
            End If



            grdTransportChargePerDrop.Rows.Add()
            iCount = grdTransportChargePerDrop.Rows.Count - 1
            _SelectedRow = grdTransportChargePerDrop.Rows(iCount)
            _SelectedRow.Cells("col_QtyDropStart").Value = txtFromDrop.Text.ToString
            _SelectedRow.Cells("col_QtyDropEnd").Value = txtToDrop.Text.ToString

            ' The open-ended tier shows "=>" instead of its end and closes the table.
            If ChkDropLast.Checked = True Then
                CheckEndRate = True
                _SelectedRow.Cells("col_QtyDropEnd").Value = "=>"
            Else
                CheckEndRate = False
            End If

            ' Trace: previous tier 1–10, new From 11 To 20 gives MaxDrop 20, and From becomes 21
            ' for the next tier.
            MaxDrop = Convert.ToDouble(txtToDrop.Text.ToString)
            strTo = CalculateBegin(MaxDrop)

            txtFromDrop.Text = strTo


            ' After an open-ended tier, From shows the entered end itself rather than end plus
            ' one.
            If ChkDropLast.Checked = True Then txtFromDrop.Text = MaxDrop
            '---- set data to datagrid

            _SelectedRow.Cells("col_RateTransportPerDrop").Value = FormatNumber(CDbl(txtRateTransportPerDrop.Text), 2)
            _SelectedRow.Cells("col_isOverflow").Value = chkOverflow.Checked
            _SelectedRow.Cells("col_OverflowPerDrop").Value = FormatNumber(CDbl(txtOverflowPerDrop.Text), 2)

            _SelectedRow.Cells("Col_OverflowPerDropUnit_desc").Value = cboOverflowPerDropUnit.Text.ToString
            ' The unit value (0 or 1) goes to the column btnSave reads; the description goes to
            ' the display column.
            _SelectedRow.Cells("Col_OverflowPerDropUnit").Value = cboOverflowPerDropUnit.SelectedValue.ToString

            _SelectedRow.Cells("col_OverflowRate").Value = FormatNumber(CDbl(txtOverflowRate.Text), 2)

            _SelectedRow = Nothing

        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Next tier start from the previous end, e.g. 10 gives 11; callers store the Double into
    ''' string variables and text boxes.
    ''' </summary>
    Public Function CalculateBegin(ByVal MAX As Double) As Double
        Try
            CalculateBegin = MAX + 1
            Return CalculateBegin
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    ''' <summary>
    ''' Switches the entry boxes between open-ended and bounded tier entry and recomputes the start
    ''' box from the last grid row.
    ''' </summary>
    Private Sub ChkDropLast_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDropLast.CheckedChanged
        Try
            If ChkDropLast.Checked Then
                txtToDrop.Visible = False
                ' A start of "0" becomes "1" when unit value 1 is selected; in every case the
                ' start box turns read-only.
                If txtFromDrop.Text = "0" Then
                    txtFromDrop.ReadOnly = True
                    If cboOverflowPerDropUnit.SelectedValue = "1" Then
                        txtFromDrop.Text = "1"
                    End If
                Else
                    txtFromDrop.ReadOnly = True

                End If
                ' After a bounded last tier, the open tier starts one past its end, e.g. last end
                ' 20 gives From 21.
                If grdTransportChargePerDrop.Rows.Count >= 1 And CheckEndRate = False Then
                    If IsNumeric(grdTransportChargePerDrop.Rows(grdTransportChargePerDrop.Rows.Count - 1).Cells("col_QtyDropEnd").Value) Then
                        txtFromDrop.Text = grdTransportChargePerDrop.Rows(grdTransportChargePerDrop.Rows.Count - 1).Cells("col_QtyDropEnd").Value.ToString + 1
                    End If

                End If
                ' When the table is already closed, From is reset to 1.
                If grdTransportChargePerDrop.Rows.Count >= 1 And CheckEndRate = True Then
                    txtFromDrop.Text = "1"
                End If
            Else
                ' Going back to bounded entry re-reads MaxDrop from the last numeric end and
                ' preloads both From and To with the next start; a "=>" last row leaves MaxDrop as
                ' it was.
                If grdTransportChargePerDrop.Rows.Count >= 1 And CheckEndRate = False Then
                    If IsNumeric(grdTransportChargePerDrop.Rows(grdTransportChargePerDrop.Rows.Count - 1).Cells("col_QtyDropEnd").Value) Then
                        MaxDrop = Convert.ToDouble(grdTransportChargePerDrop.Rows(grdTransportChargePerDrop.Rows.Count - 1).Cells("col_QtyDropEnd").Value.ToString)
                    End If
                    Dim strTo As String = CalculateBegin(MaxDrop)

                    txtFromDrop.Text = strTo
                    txtToDrop.Text = strTo


                End If
                ' From stays read-only in both modes; only code changes it.
                txtFromDrop.ReadOnly = True
                txtToDrop.Visible = True
            End If


        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Empties the tiers and resets the tier and rate boxes so a new table can be entered, starting
    ''' at Minimum_Drop plus one (5 gives 6) or at 1.
    ''' </summary>
    Private Sub btnClearRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearRate.Click
        Try
            grdTransportChargePerDrop.Rows.Clear()
            txtRateTransportPerDrop.Text = "0"
            cboOverflowPerDropUnit.Enabled = True
            CheckEndRate = False
            txtFromDrop.Visible = True
            txtToDrop.Visible = True
            If IsNumeric(txtMinimum_Drop.Text) Then
                txtFromDrop.Text = txtMinimum_Drop.Text + 1
            Else
                txtFromDrop.Text = "1"
            End If

            txtToDrop.Text = "0"
            MaxDrop = 0
            txtRateTransportPerTrip.Text = "0"
            txtPercent_TransportChargeTopUp.Text = "0"

            txtOverflowRate.Text = "0"
            txtOverflowPerDrop.Text = "0"

            chkOverflow.Checked = False
            ' If the box was checked, this fires ChkDropLast_CheckedChanged; with the grid empty,
            ' that handler only shows To again and keeps From read-only.
            ChkDropLast.Checked = False
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The tier group box can be used only in per-drop mode.
    ''' </summary>
    Private Sub rdbTransportChargeDrop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbTransportChargeDrop.CheckedChanged
        Try
            grbTransportChargePerDrop.Enabled = rdbTransportChargeDrop.Checked

        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shared by Add Rate and Save; shows a message naming the first missing field and returns
    ''' False. Checks run in order: customer, combos, then the amounts the chosen charge group
    ''' needs.
    ''' </summary>
    Private Function ValidateData() As Boolean
        Try

            Dim mstrMessage As String
            mstrMessage = W_Language.GetMessage_Data("300159")

            If txtCustomer_Id.Text = "" Then
                Call W_Language.W_MSG_Information(mstrMessage + " : " + lblCustomer.Text)
                Return False
            End If
            If cboTransportRegion.SelectedValue Is Nothing Then
                Call W_Language.W_MSG_Information(mstrMessage + " : " + lblTransportRegion.Text)
                Return False
            End If
            If cboTransportJobType.SelectedValue Is Nothing Then
                Call W_Language.W_MSG_Information(mstrMessage + " : " + lblTransportJobType.Text)
                Return False
            End If

            If cboCurrency.SelectedValue Is Nothing Then
                Call W_Language.W_MSG_Information(mstrMessage + " : " + lblCurrency.Text)
                Return False
            End If
            If cboOverflowPerDropUnit.SelectedValue Is Nothing Then
                Call W_Language.W_MSG_Information(mstrMessage + " : Unit " + chkOverflow.Text)
                Return False
            End If

            If Not IsNumeric(txtRateTransportPerTrip.Text) Then
                Call W_Language.W_MSG_Information(mstrMessage + " : " + lblRateTransportPerTrip.Text)
                Return False
            End If
            If Not IsNumeric(txtPercent_TransportChargeTopUp.Text) Then
                Call W_Language.W_MSG_Information(mstrMessage + " : " + lblPercent_TransportChargeTopUp.Text)
                Return False
            End If
            ' Neither drop nor trip checked means top-up, which needs a percent above 0; trip
            ' needs a per-trip rate above 0; drop needs numeric minimums, and btnSave separately
            ' requires at least one tier.
            If rdbTransportChargeDrop.Checked = False AndAlso rdbTransportChargeTrip.Checked = False Then
                If CDbl(txtPercent_TransportChargeTopUp.Text) <= 0 Then
                    Call W_Language.W_MSG_Information(mstrMessage + " : " + lblPercent_TransportChargeTopUp.Text)
                    Return False
                End If
            ElseIf rdbTransportChargeDrop.Checked = False AndAlso rdbTransportChargeTrip.Checked = True Then
                If CDbl(txtRateTransportPerTrip.Text) <= 0 Then
                    Call W_Language.W_MSG_Information(mstrMessage + " : " + lblRateTransportPerTrip.Text)
                    Return False
                End If
            ElseIf rdbTransportChargeDrop.Checked = True Then
                If Not IsNumeric(txtMinimum_Drop.Text) Then
                    Call W_Language.W_MSG_Information(mstrMessage + " : " + lblMinimum_Drop.Text)
                    Return False
                End If
                If Not IsNumeric(txtMinimum_Rate.Text) Then
                    Call W_Language.W_MSG_Information(mstrMessage + " : " + lblMinimum_Rate.Text)
                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Builds the charge header from the form, adds one item per tier row, and saves both in one
    ''' transaction.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim ServiceLogistic_Index As String
        Try

            If ValidateData() = False Then
                Exit Sub
            End If
            Dim clsTransportChargePerDrop As New svar_TransportCharge
            clsTransportChargePerDrop.TransportCharge_Index = _TransportCharge_Index
            clsTransportChargePerDrop.Customer_Index = _Customer_Index
            clsTransportChargePerDrop.TransportRegion_Index = cboTransportRegion.SelectedValue
            clsTransportChargePerDrop.TransportJobType_Index = cboTransportJobType.SelectedValue
            clsTransportChargePerDrop.Currency_Index = cboCurrency.SelectedValue
            clsTransportChargePerDrop.RateTransportPerTrip = txtRateTransportPerTrip.Text
            clsTransportChargePerDrop.Percent_TransportChargeTopUp = txtPercent_TransportChargeTopUp.Text
            clsTransportChargePerDrop.Minimum_Drop = txtMinimum_Drop.Text
            clsTransportChargePerDrop.Minimum_Rate = txtMinimum_Rate.Text

            Dim strMessageProcess As String
            strMessageProcess = W_Language.GetMessage_Data("300159")     'กรุณาระบุ
            ' Group ids match those grdShowService maps back to radio buttons; per drop also
            ' requires at least one grid row.
            If rdbTransportChargeDrop.Checked = True Then
                If grdTransportChargePerDrop.RowCount = 0 Then
                    Call W_Language.W_MSG_Information(strMessageProcess + " : " + grbTransportChargePerDrop.Text)
                    Exit Sub
                End If
                clsTransportChargePerDrop.TransportChargeGroup_Id = 1
                clsTransportChargePerDrop.Description = rdbTransportChargeDrop.Text
            ElseIf rdbTransportChargeTrip.Checked = False Then
                clsTransportChargePerDrop.TransportChargeGroup_Id = 3
                clsTransportChargePerDrop.Description = rdbTransportChargeTopUp.Text
            ElseIf rdbTransportChargeTrip.Checked = True Then
                clsTransportChargePerDrop.TransportChargeGroup_Id = 2
                clsTransportChargePerDrop.Description = rdbTransportChargeTrip.Text
            End If

            Dim clsTSQL_Service As New WMS_STD_Formula.Sy_AutoNumber
            ' A new charge takes its index from the auto-number service before the items reference
            ' it; an existing charge keeps its index.
            Select Case _TransportCharge_Index
                Case ""
                    _TransportCharge_Index = clsTSQL_Service.getSys_Value("TransportCharge_Index")
                    clsTransportChargePerDrop.TransportCharge_Index = _TransportCharge_Index
                Case Else


            End Select

            Dim enumerableList As New List(Of svar_TransportChargePerDropItem)
            Dim clsTransportChargePerDropItem As svar_TransportChargePerDropItem
            Dim _SelectedRow As DataGridViewRow
            For i As Integer = 0 To grdTransportChargePerDrop.RowCount - 1
                clsTransportChargePerDropItem = New svar_TransportChargePerDropItem

                _SelectedRow = grdTransportChargePerDrop.Rows(i)
                clsTransportChargePerDropItem.TransportCharge_Index = _TransportCharge_Index
                ' Every tier row gets a fresh item index, one auto-number call per row, so saving
                ' recreates all items with new indexes.
                clsTransportChargePerDropItem.TransportChargePerDropItem_Index = clsTSQL_Service.getSys_Value("TransportChargePerDropItem_Index")
                clsTransportChargePerDropItem.QtyDropStart = _SelectedRow.Cells("col_QtyDropStart").Value
                ' The "=>" marker is stored as end 0, the form grdShowService reads back as
                ' open-ended.
                If _SelectedRow.Cells("col_QtyDropEnd").Value.ToString = "=>" Then
                    clsTransportChargePerDropItem.QtyDropEnd = 0
                Else
                    clsTransportChargePerDropItem.QtyDropEnd = _SelectedRow.Cells("col_QtyDropEnd").Value
                End If

                clsTransportChargePerDropItem.RateTransportPerDrop = _SelectedRow.Cells("col_RateTransportPerDrop").Value
                clsTransportChargePerDropItem.isOverflow = _SelectedRow.Cells("col_isOverflow").Value
                clsTransportChargePerDropItem.OverflowPerDrop = _SelectedRow.Cells("col_OverflowPerDrop").Value

                clsTransportChargePerDropItem.OverflowPerDropUnit = _SelectedRow.Cells("col_OverflowPerDropUnit").Value
                clsTransportChargePerDropItem.OverflowRate = _SelectedRow.Cells("col_OverflowRate").Value
                _SelectedRow = Nothing
                enumerableList.Add(clsTransportChargePerDropItem)

            Next
            clsTSQL_Service = Nothing

            Dim svServiceRateTransport As svar_TransportChargeTransaction
            svServiceRateTransport = New svar_TransportChargeTransaction(0, clsTransportChargePerDrop, enumerableList)

            ServiceLogistic_Index = svServiceRateTransport.SaveData()
            ' SaveData returns "PASS" on success; any other string is shown as the message and the
            ' form stays open. A retry then reuses the charge index already assigned above.
            If ServiceLogistic_Index = "PASS" Then
                Call W_Language.W_MSG_Information_ByIndex(1)
                Me.Close()
            Else
                Call W_Language.W_MSG_Information(ServiceLogistic_Index)
                Exit Sub
            End If
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the tier start one past the minimum drop, e.g. 3 gives 4; the numeric text plus 1 is
    ''' added as a number.
    ''' </summary>
    Private Sub txtMinimum_Drop_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMinimum_Drop.TextChanged
        Try
            If IsNumeric(txtMinimum_Drop.Text) Then
                txtFromDrop.Text = txtMinimum_Drop.Text + 1
            End If
        Catch ex As Exception
            Call W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

End Class
