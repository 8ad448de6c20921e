' Shows a grid of fuel-surcharge rates for one transport charge rule: one row per province, one
' column per fuel-price gap, and each cell a rate per unit. On Load it builds the columns and rows
' in getTransportFuelPriceGap and binds the currency list. It then fills the header text boxes
' from properties the caller sets before showing the form, and GetData copies the stored rates
' into the matching cells. Save goes either through SaveData, or through UpdateData, which deletes
' the rule's stored rates before SaveData inserts every nonzero cell again; SaveType picks the
' path and becomes 1 once stored rates exist. Columns 0 to 2 hold the province, so every rate loop
' starts at column 3.
#Region "Imports"
Imports WMS_STD_Formula
Imports WMS_STD_Master
Imports WMS_STD_OUTB_Transport_Datalayer
#End Region

''' <summary>
''' The caller sets the properties below before the form loads, since Load reads them to fill the
''' header and to pick the rule whose rates are shown.
''' </summary>
Public Class frmSetupTransportFuelPrice


#Region "Attribute Property Events"
    ''' <summary>
    ''' 0 inserts the grid's rates; 1 deletes the rule's stored rates first and then inserts them
    ''' again. Once the rule has stored rates (saved here or loaded by GetData), it is 1.
    ''' </summary>
    Public SaveType As Integer = 0
    ''' <summary>
    ''' When it has rows, getTransportFuelPriceGap builds the rate columns from a copy of it instead
    ''' of querying the gaps. Each row needs TransportFuelPriceGap_Index, Price_Start and Price_End.
    ''' </summary>
    Private _datatable As New DataTable
    Public Property Datatable() As DataTable
        Get
            Return _datatable
        End Get
        Set(ByVal value As DataTable)
            _datatable = value
        End Set
    End Property
    ''' <summary>
    ''' Key of the charge rule: GetData loads rates by it, UpdateData deletes by it, and SaveData
    ''' inserts each rate and updates the rule's currency under it.
    ''' </summary>
    Private _TransportChargeFuel_Index As String = ""
    Public Property TransportChargeFuel_Index() As [String]
        Get
            Return _TransportChargeFuel_Index
        End Get
        Set(ByVal Value As [String])
            _TransportChargeFuel_Index = Value
        End Set
    End Property
    Private _Customer_Index As String = ""
    Public Property Customer_Index() As [String]
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As [String])
            _Customer_Index = Value
        End Set
    End Property
    Private _Customer_Id As String = ""
    Public Property Customer_Id() As [String]
        Get
            Return _Customer_Id
        End Get
        Set(ByVal Value As [String])
            _Customer_Id = Value
        End Set
    End Property
    Private _Customer_Name As String = ""
    Public Property Customer_Name() As [String]
        Get
            Return _Customer_Name
        End Get
        Set(ByVal Value As [String])
            _Customer_Name = Value
        End Set
    End Property
    ''' <summary>
    ''' Compared with TransportJobType_Index in the job type list, and shown as that entry's
    ''' description; when nothing matches the text is empty.
    ''' </summary>
    Private _TransportJobType_Index As String
    Public Property TransportJobType_Index() As [String]
        Get
            Return _TransportJobType_Index
        End Get
        Set(ByVal Value As [String])
            _TransportJobType_Index = Value
        End Set
    End Property
    ''' <summary>
    ''' CBM_Chk and Trip_Chk pick the charge-type label in LoadingHeaderFuelPrice. If both are True,
    ''' the trip branch runs last and its values are the ones that stay.
    ''' </summary>
    Private _CBM_Chk As Boolean = False
    Public Property CBM_Chk() As [Boolean]
        Get
            Return _CBM_Chk
        End Get
        Set(ByVal Value As [Boolean])
            _CBM_Chk = Value
        End Set
    End Property
    ''' <summary>
    ''' Shown as the minimum rate only when CBM_Chk is True.
    ''' </summary>
    Private _CBM_Values As Double
    Public Property CBM_Values() As [Double]
        Get
            Return _CBM_Values
        End Get
        Set(ByVal Value As [Double])
            _CBM_Values = Value
        End Set
    End Property
    Private _Trip_Chk As Boolean = False
    Public Property Trip_Chk() As [Boolean]
        Get
            Return _Trip_Chk
        End Get
        Set(ByVal Value As [Boolean])
            _Trip_Chk = Value
        End Set
    End Property
    ''' <summary>
    ''' Holds a VehicleType_Index, which is shown as its description only for trip charges.
    ''' </summary>
    Private _Vehicle_Type As String = ""
    Public Property Vehicle_Type() As [String]
        Get
            Return _Vehicle_Type
        End Get
        Set(ByVal Value As [String])
            _Vehicle_Type = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Reloads stored rates into the current columns without rebuilding them. Cells with no stored
    ''' rate keep whatever they hold, and only empty cells become 0.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            GetData()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the gap dialog, nothing in the grid is rebuilt or reloaded when this dialog closes.
    ''' </summary>
    Private Sub btnAddPrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPrice.Click
        Dim frmAddTransportFuelPrice As New frmAddTransportFuelPrice

        frmAddTransportFuelPrice.ShowDialog()
    End Sub
    ''' <summary>
    ''' Errors from either save path are shown as a message rather than passed on, so the form stays
    ''' open.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Select Case Me.SaveType
                Case 0
                    SaveData()
                Case 1
                    UpdateData()
            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub btnAddFuelPriceGap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFuelPriceGap.Click
        Dim frmFuelPriceGap As New frmMainTransportFuelPriceGap
        frmFuelPriceGap.ShowDialog()
        ' Rebuilds the columns for the gaps that may have changed, then reloads the stored rates
        ' into the new cells.
        getTransportFuelPriceGap()
        GetData()
    End Sub
    ''' <summary>
    ''' Searches all vehicle types in order for the one whose VehicleType_Index equals _Vehicle_Type
    ''' and returns its Description. It returns an empty string when none match or the list is
    ''' empty.
    ''' </summary>
    Private Function getComBoVihecleType() As String
        Dim ms_VehicleType As New WMS_STD_Master_Datalayer.ms_VehicleType(WMS_STD_Master_Datalayer.ms_VehicleType.enuOperation_Type.Nothing)
        Dim _ddt As New DataTable
        Dim Vihecletype As String = ""
        Try
            ms_VehicleType.SearchData_Click("", "")
            _ddt = ms_VehicleType.DataTable

            For j As Integer = 0 To _ddt.Rows.Count - 1
                If Me._Vehicle_Type = _ddt.Rows(j).Item("VehicleType_Index").ToString Then
                    Vihecletype = _ddt.Rows(j).Item("Description").ToString
                    Return Vihecletype
                End If
            Next
            Return Vihecletype
        Catch ex As Exception
            Throw ex
        Finally
            ms_VehicleType = Nothing
            _ddt = Nothing
        End Try

    End Function
    ''' <summary>
    ''' Same lookup as getComBoVihecleType, run over all transport job types and keyed by
    ''' TransportJobType_Index.
    ''' </summary>
    Private Function getComboTransportJobType() As String
        Dim ms_TransportJobType As New WMS_STD_Master_Datalayer.ms_TransportJobType(WMS_STD_Master_Datalayer.ms_TransportJobType.enuOperation_Type.Nothing)
        Dim _ddt As New DataTable
        Dim jobtype As String = ""
        Try
            ms_TransportJobType.GetAllAsDataTable()
            _ddt = ms_TransportJobType.DataTable

            For j As Integer = 0 To _ddt.Rows.Count - 1
                If Me._TransportJobType_Index = _ddt.Rows(j).Item("TransportJobType_Index").ToString Then
                    jobtype = _ddt.Rows(j).Item("Description").ToString
                    Return jobtype
                End If
            Next
            Return jobtype
        Catch ex As Exception
            Throw ex
        Finally
            ms_TransportJobType = Nothing
            _ddt = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Binds cboCurrency so that SelectedValue is a Currency_Index, which SaveData passes when it
    ''' updates the rule.
    ''' </summary>
    Private Sub getCurrency()
        ' This local hides the form's _datatable field, so the Datatable property is untouched.
        ' Clearing it in Finally drops only the local reference, and the combo box keeps its
        ' DataSource.
        Dim _datatable As New DataTable
        Dim ms_currency As New WMS_STD_Master_Datalayer.svms_Currency(WMS_STD_Master_Datalayer.svms_Currency.enuOperation_Type.Nothing)

        Try
            ms_currency.SearchData_Click("", "")
            _datatable = ms_currency.DataTable

            With Me.cboCurrency
                .DisplayMember = "Description"
                .ValueMember = "Currency_Index"
                .DataSource = _datatable
            End With
        Catch ex As Exception
            Throw ex
        Finally
            ms_currency = Nothing
            _datatable = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Fills the header fields from the properties, so those must be set before Load calls this.
    ''' </summary>
    Public Sub LoadingHeaderFuelPrice()

        Try
            txtCustomer_Id.Text = Me._Customer_Id
            txtCustomer_Name.Text = Me._Customer_Name
            txtTransportJobType.Text = getComboTransportJobType()
            ' For volume charges the minimum rate comes from CBM_Values and no vehicle type is
            ' shown. For trip charges the minimum is 0 and the vehicle type description is shown.
            If Me._CBM_Chk = True Then
                txtTransportChangeType.Text = "คิดตามปริมาตรสินค้า"
                txtMinRateCBM.Text = Me._CBM_Values
                txtVehicleType.Text = ""
            End If
            If Me._Trip_Chk = True Then
                txtTransportChangeType.Text = "คิดเหมาเที่ยว"
                txtMinRateCBM.Text = 0.0
                txtVehicleType.Text = getComBoVihecleType()
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from scratch. Clearing the rows and columns first removes old gap columns
    ''' and any values typed into them, so GetData has to run afterwards to refill the rates.
    ''' </summary>
    Public Sub getTransportFuelPriceGap()
        Try
            grdTransportFuelPrice.Rows.Clear()
            grdTransportFuelPrice.Columns.Clear()

            Dim ms_TransportFuelPrice As New WMS_STD_OUTB_Transport_Datalayer.ms_TransportFuelPrice(WMS_STD_OUTB_Transport_Datalayer.ms_TransportFuelPrice.enuOperation_Type.Nothing)
            Dim _datatable_header As New DataTable
            Dim _datatable_fuelprice As New DataTable
            ' A caller-supplied gap list is used before the query. With no gaps at all, the method
            ' returns with no columns and no rows, and the later rate loops do nothing.
            If _datatable.Rows.Count > 0 Then
                _datatable_header = _datatable.Copy
            Else
                ms_TransportFuelPrice.SelectDataMinMax("")
                _datatable_header = ms_TransportFuelPrice.GetDataTable
            End If
            If _datatable_header.Rows.Count = 0 Then
                Return
            End If
            ms_TransportFuelPrice.GetProvince()
            _datatable_fuelprice = New DataTable
            _datatable_fuelprice = ms_TransportFuelPrice.GetDataTable

            ' The three province columns are added first and take positions 0 to 2. SaveData,
            ' CheckNumericValueFuelPrice and GetData all count rate columns from index 3 on this
            ' layout.
            grdTransportFuelPrice.Columns.Add("Province_Index", "Province_Index")
            grdTransportFuelPrice.Columns("Province_Index").Visible = False
            grdTransportFuelPrice.Columns.Add("Province_Id", "Province_Id")
            grdTransportFuelPrice.Columns("Province_Id").Visible = False

            grdTransportFuelPrice.Columns.Add("Province_Des", "อัตราน้ำมันดีเซล/จังหวัด")
            grdTransportFuelPrice.Columns("Province_Des").ReadOnly = True
            grdTransportFuelPrice.Columns("Province_Des").Frozen = True

            Dim rowCount As Integer = 0
            For Each dr As DataRow In _datatable_header.Rows
                Dim _dr() As DataRow
                _dr = _datatable_header.Select(" TransportFuelPriceGap_Index ='" & dr("TransportFuelPriceGap_Index").ToString & "' ")
                If _dr.Length > 0 Then
                    ' Each gap becomes a column named by its TransportFuelPriceGap_Index; GetData
                    ' matches stored rates by that name and SaveData passes it as Price. For
                    ' example, a gap with Price_Start 20 and Price_End 25 gets the header "20-25
                    ' BATH/CBM".
                    grdTransportFuelPrice.Columns.Add(dr("TransportFuelPriceGap_Index").ToString, dr("Price_Start").ToString & "-" & dr("Price_End").ToString & "  BATH/CBM")

                End If
            Next
            rowCount = 0
            ' Adds one grid row per province row, in the order the query returns them. The rows
            ' were cleared above, so each pass adds the row it then fills, and rowCount indexes
            ' both the grid and the table.
            For Each dr As DataRow In _datatable_fuelprice.Rows
                Dim _dr() As DataRow
                _dr = _datatable_fuelprice.Select(" Province_Index ='" & dr("Province_Index").ToString & "' ")

                If rowCount > grdTransportFuelPrice.Rows.Count - 1 Then
                    grdTransportFuelPrice.Rows.Add()
                End If
                grdTransportFuelPrice.Rows(rowCount).Cells("Province_Index").Value = _datatable_fuelprice.Rows(rowCount).Item("Province_Index").ToString
                grdTransportFuelPrice.Rows(rowCount).Cells("Province_Id").Value = _datatable_fuelprice.Rows(rowCount).Item("Province_Id").ToString
                grdTransportFuelPrice.Rows(rowCount).Cells("Province_Des").Value = _datatable_fuelprice.Rows(rowCount).Item("Province").ToString

                If grdTransportFuelPrice.DefaultCellStyle Is Nothing Then
                    Dim decimalier As Char = grdTransportFuelPrice.DefaultCellStyle.Format(0)
                    decimalier.ToString()
                End If

                rowCount += 1
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Inserts one item per nonzero rate cell. Empty and zero cells are skipped, so 0 means no rate
    ''' for that province and gap.
    ''' </summary>
    Public Sub SaveData()
        Try
            Dim _ColumnCount As Integer = grdTransportFuelPrice.Columns.Count
            Dim _RowCount As Integer = grdTransportFuelPrice.Rows.Count
            Dim TransportChargeFuel As New WMS_STD_OUTB_Transport_Datalayer.svar_TransportChargeFuel
            Dim ddt As New DataTable
            Dim Province_Index As String = ""
            Dim rateperunit As Double = 0
            Dim Price As String = ""
            Dim TransportChargeFuel_Index As String = ""
            Dim status As Boolean = False

            ' Validation runs before any insert, so a single non-numeric cell stops the whole save
            ' with nothing written.
            If Not CheckNumericValueFuelPrice() Then
                W_Language.W_MSG_Information("กรุณากรอกราคาเป็นตัวเลขเท่านั้น")
                Exit Sub
            End If
            For row As Integer = 0 To _RowCount - 1
                For col As Integer = 3 To _ColumnCount - 1
                    If Not grdTransportFuelPrice.Rows(row).Cells(col).Value Is Nothing Then
                        If grdTransportFuelPrice.Rows(row).Cells(col).Value <> 0 Then

                            Price = grdTransportFuelPrice.Columns(col).Name
                            Province_Index = grdTransportFuelPrice.Rows(row).Cells("Province_Index").Value.ToString
                            rateperunit = CDbl(grdTransportFuelPrice.Rows(row).Cells(col).Value)
                            TransportChargeFuel_Index = Me._TransportChargeFuel_Index
                            status = TransportChargeFuel.InsertTransportFuelPrice_Item(Province_Index, rateperunit, Price, TransportChargeFuel_Index)
                        Else

                        End If
                    End If
                Next
            Next
            ' status holds only the result of the last insert made. If no cell had a nonzero rate,
            ' it stays False, and SaveType, the rule's currency and the confirmation message are
            ' all left unchanged.
            If status = True Then
                Me.SaveType = 1
                TransportChargeFuel.UpdateStatusTransportChargeFuel(Me._TransportChargeFuel_Index, cboCurrency.SelectedValue.ToString)
                W_Language.W_MSG_Information("ตั้งค่าเรียบร้อย")
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Replaces the rule's stored rates. Validation comes first so that bad input leaves the stored
    ''' rates in place; then all stored rates are deleted and SaveData inserts the grid's nonzero
    ''' cells again. For example, a rate changed from 1.5 to 0 is deleted and not inserted again.
    ''' </summary>
    Public Sub UpdateData()
        Try
            Dim TransportChargeFuel As New WMS_STD_OUTB_Transport_Datalayer.svar_TransportChargeFuel
            If Not CheckNumericValueFuelPrice() Then
                W_Language.W_MSG_Information("กรุณากรอกราคาเป็นตัวเลขเท่านั้น")
                Exit Sub
            End If
            TransportChargeFuel.DeleteTransportFuelPrice_Item(Me._TransportChargeFuel_Index)
            Me.SaveData()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Returns False at the first cell, checked row by row from column 3, whose value is not
    ''' Nothing, not "0" and not numeric text; otherwise it returns True.
    ''' </summary>
    Private Function CheckNumericValueFuelPrice() As Boolean
        Dim status As Boolean = True
        Try
            For row As Integer = 0 To grdTransportFuelPrice.Rows.Count - 1
                For col As Integer = 3 To grdTransportFuelPrice.Columns.Count - 1
                    If Not grdTransportFuelPrice.Rows(row).Cells(col).Value Is Nothing Then
                        If grdTransportFuelPrice.Rows(row).Cells(col).Value <> "0" Then
                            If Not IsNumeric(grdTransportFuelPrice.Rows(row).Cells(col).Value) Then
                                status = False
                                Return status
                            End If
                        End If
                    End If
                Next
            Next
            Return status
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    ''' <summary>
    ''' Both SaveType cases load rates the same way. Case 0 also switches SaveType to 1 when the
    ''' rule already has stored rates, so the next save goes through UpdateData.
    ''' </summary>
    Public Sub GetData()
        Dim TransportChargeFuel As New WMS_STD_OUTB_Transport_Datalayer.svar_TransportChargeFuel
        Dim ddt As New DataTable
        Try
            Select Case Me.SaveType
                Case 0
                    TransportChargeFuel.GetTransportChargeFuelItem(Me._TransportChargeFuel_Index, "", 0)
                    ddt = TransportChargeFuel.GetDataTable
                    If ddt.Rows.Count > 0 Then Me.SaveType = 1

                    For row As Integer = 0 To grdTransportFuelPrice.Rows.Count - 1
                        For rddt As Integer = 0 To ddt.Rows.Count - 1
                            ' A stored row is written to the cell whose grid row has its
                            ' Province_Index and whose column name equals its
                            ' TransportFuelPriceGap_Index. Stored rows with no matching row or
                            ' column are not shown, and filled cells turn light green to mark
                            ' stored rates.
                            If CStr(grdTransportFuelPrice.Rows(row).Cells("Province_Index").Value) = CStr(ddt.Rows(rddt).Item("Province_Index")) Then
                                For col As Integer = 3 To grdTransportFuelPrice.Columns.Count - 1
                                    If grdTransportFuelPrice.Columns(col).Name = ddt.Rows(rddt).Item("TransportFuelPriceGap_Index").ToString Then
                                        grdTransportFuelPrice.Rows(row).Cells(col).Value = ddt.Rows(rddt).Item("rateperunit").ToString
                                        grdTransportFuelPrice.Rows(row).Cells(col).Style.BackColor = Color.LightGreen

                                    End If
                                Next
                            End If
                        Next
                    Next
                    ' Empty cells are set to 0 so every rate cell shows a number; the save and the
                    ' numeric check both treat 0 as no rate.
                    For row As Integer = 0 To grdTransportFuelPrice.Rows.Count - 1
                        For col As Integer = 3 To grdTransportFuelPrice.Columns.Count - 1
                            If grdTransportFuelPrice.Rows(row).Cells(col).Value Is Nothing Then
                                grdTransportFuelPrice.Rows(row).Cells(col).Value = 0
                            End If
                        Next
                    Next
                ' Same loading as case 0, except that SaveType is already 1 and stays so.
                Case 1
                    TransportChargeFuel.GetTransportChargeFuelItem(Me._TransportChargeFuel_Index, "", 0)
                    ddt = TransportChargeFuel.GetDataTable

                    For row As Integer = 0 To grdTransportFuelPrice.Rows.Count - 1
                        For rddt As Integer = 0 To ddt.Rows.Count - 1
                            If CStr(grdTransportFuelPrice.Rows(row).Cells("Province_Index").Value) = CStr(ddt.Rows(rddt).Item("Province_Index")) Then
                                For col As Integer = 3 To grdTransportFuelPrice.Columns.Count - 1
                                    If grdTransportFuelPrice.Columns(col).Name = ddt.Rows(rddt).Item("TransportFuelPriceGap_Index").ToString Then
                                        grdTransportFuelPrice.Rows(row).Cells(col).Value = ddt.Rows(rddt).Item("rateperunit").ToString
                                        grdTransportFuelPrice.Rows(row).Cells(col).Style.BackColor = Color.LightGreen
                                    End If
                                Next
                            End If
                        Next
                    Next
                    For row As Integer = 0 To grdTransportFuelPrice.Rows.Count - 1
                        For col As Integer = 3 To grdTransportFuelPrice.Columns.Count - 1
                            If grdTransportFuelPrice.Rows(row).Cells(col).Value Is Nothing Then
                                grdTransportFuelPrice.Rows(row).Cells(col).Value = 0
                            End If
                        Next
                    Next
            End Select


        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' The order matters here: the columns must exist before GetData fills them, and the currency
    ''' list is bound before anything can save with it.
    ''' </summary>
    Private Sub frmMainTransportFuelPrice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            grdTransportFuelPrice.AutoGenerateColumns = False
            getTransportFuelPriceGap()
            getCurrency()
            LoadingHeaderFuelPrice()
            GetData()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdTransportFuelPrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdTransportFuelPrice.Click


    End Sub

End Class
