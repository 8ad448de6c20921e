' Lets the user pick service-charge lines of one invoice from a grid and hands the choice back to
' the calling code through read-only properties once the form closes. The caller sets
' Invoice_Index before showing the form. Load then fills the grid through ShowService_Charge,
' which loads either storage-and-handling or other-charge groups depending on the radio button.
' Ticking a row gives it the next Seq number. Confirm commits the grid's edits and copies the
' table, the current row and the chosen unit into the return fields.
Imports WMS_STD_Master
Imports BelvaLia_Datalayer

Public Class frmInvoice_AdjustOtherChargeItem

    ''' <summary>
    ''' The numeric values are passed unchanged to getGroupServiceCharge_Invoice_New to choose which
    ''' charge group it loads.
    ''' </summary>
    Public Enum enuOperation_Type
        STORAGEANDHANDLINGCHARGE = 9
        OTHERCHARGE = 99
    End Enum

#Region " Property "
    ''' <summary>
    ''' Must be set before the form loads; while it is empty, ShowService_Charge returns without
    ''' binding any data.
    ''' </summary>
    Private _Invoice_Index As String = ""
    Public Property Invoice_Index() As String
        Get
            Return _Invoice_Index
        End Get
        Set(ByVal value As String)
            _Invoice_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Stays False unless Confirm finishes, so closing through Cancel or the window reports no
    ''' confirmation.
    ''' </summary>
    Private _boolConfirm As Boolean = False
    Public ReadOnly Property boolConfirm() As Boolean
        Get
            Return _boolConfirm
        End Get
    End Property

    ''' <summary>
    ''' Defaults to True and is overwritten only on Confirm, from chkShowContrainer.
    ''' </summary>
    Private _boolShowContrainer As Boolean = True
    Public ReadOnly Property boolShowContrainer() As Boolean
        Get
            Return _boolShowContrainer
        End Get
    End Property

    Private _UnitCharge_Movement_Index As String = ""
    Public ReadOnly Property UnitCharge_Movement_Index() As String
        Get
            Return _UnitCharge_Movement_Index
        End Get
    End Property

    ''' <summary>
    ''' Filled on Confirm with every row of the bound table, ticked or not.
    ''' </summary>
    Private _drArrReturnData As DataRow()
    Public ReadOnly Property drArrReturnData() As DataRow()
        Get
            Return _drArrReturnData
        End Get
    End Property


    ''' <summary>
    ''' Filled on Confirm with a same-schema copy holding only the row under the grid's current row.
    ''' </summary>
    Private _dtReturnData As New DataTable
    Public ReadOnly Property dtReturnData() As DataTable
        Get
            Return _dtReturnData
        End Get
    End Property


    Private _dtDataSource As New DataTable
    Public ReadOnly Property dtDataSource() As DataTable
        Get
            Return _dtDataSource
        End Get
    End Property

#End Region

    ''' <summary>
    ''' The value given to the constructor is replaced as soon as ShowService_Charge runs on Load,
    ''' because it sets this field from the radio button before checking Invoice_Index.
    ''' </summary>
    Dim objStatus As enuOperation_Type
    Public Sub New(ByVal Operation_Type As enuOperation_Type)
        Me.InitializeComponent()
        objStatus = Operation_Type
    End Sub

    Private Sub frmPrintCharge_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim obj As New W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai)
            obj.SwitchLanguage(Me, -10)
            obj.SW_Language_Column(Me, grdServiceCharge, -10)
            ' Only the designer-defined columns are shown, and they are bound by their
            ' DataPropertyName.
            grdServiceCharge.AutoGenerateColumns = False
            ShowService_Charge()
            setComboBoxUnitFee(cboUnitStorageCharge)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Binds unit-of-fee group "1" to the combo and puts a placeholder row with value "-11" first.
    ''' That row is selected by default, so an untouched combo returns "-11" as
    ''' UnitCharge_Movement_Index.
    ''' </summary>
    Private Sub setComboBoxUnitFee(ByVal pcboUnitFee As System.Windows.Forms.ComboBox)
        Dim Obj As New svms_ServiceFee_Unit(svms_ServiceFee_Unit.enuOperation_Type.SelectbyGroup)
        Dim dt As New DataTable
        Try
            Obj.SelectUnitbyGroup("1")
            dt = Obj.DataTable
            Dim dr As DataRow = dt.NewRow
            dr.Item("ServiceFee_Unit_Index") = "-11"
            dr.Item("Description") = "ไม่ระบุ"
            dt.Rows.InsertAt(dr, 0)

            With pcboUnitFee
                .DisplayMember = "Description"
                .ValueMember = "ServiceFee_Unit_Index"
                .DataSource = dt
            End With
            pcboUnitFee.SelectedValue = "-11"
        Catch ex As Exception
            Throw ex
        Finally
            Obj = Nothing
            dt = Nothing
        End Try
    End Sub

    Public Sub ShowService_Charge()
        Dim obj As New Report_Customize_Invoice
        Dim dt As New DataTable
        Try
            ' The radio button, not the constructor argument, decides which charge group is
            ' loaded.
            If radOtherCharge.Checked = True Then
                objStatus = enuOperation_Type.OTHERCHARGE
            Else
                objStatus = enuOperation_Type.STORAGEANDHANDLINGCHARGE
            End If

            If _Invoice_Index = "" Then Exit Sub
            obj.getGroupServiceCharge_Invoice_New(_Invoice_Index, objStatus)
            dt = obj.DataTable
            grdServiceCharge.DataSource = dt

            Select Case objStatus
                Case enuOperation_Type.STORAGEANDHANDLINGCHARGE
                    ' Pre-ticks only the first row when there is one row, or the first two rows
                    ' when there are more. Each tick goes through CellValueChanged, which assigns
                    ' them Seq values.
                    If grdServiceCharge.Rows.Count = 1 Then
                        grdServiceCharge.Rows(0).Cells("chkSelect").Value = True

                    ElseIf dt.Rows.Count > 1 Then
                        grdServiceCharge.Rows(0).Cells("chkSelect").Value = True
                        grdServiceCharge.Rows(1).Cells("chkSelect").Value = True
                    End If
                    chkShowContrainer.Visible = False
                    col_UnitPrice.Visible = True
                Case enuOperation_Type.OTHERCHARGE
                    chkShowContrainer.Visible = True
                    col_UnitPrice.Visible = False
                    ' Commits the freshly loaded rows so that _dtDataSource matches the grid
                    ' before any edits.
                    CType(grdServiceCharge.DataSource, DataTable).AcceptChanges()
                    _dtDataSource = CType(grdServiceCharge.DataSource, DataTable)
            End Select
        Catch ex As Exception
            Throw ex
        Finally
            obj = Nothing
            dt = Nothing
        End Try
    End Sub


    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        Try
            ' AcceptChanges ends any pending row edit, so checkbox and Seq values typed in the
            ' grid reach the DataRows before they are copied.
            CType(grdServiceCharge.DataSource, DataTable).AcceptChanges()
            _dtDataSource = CType(grdServiceCharge.DataSource, DataTable)
            _drArrReturnData = _dtDataSource.Select()
            _dtReturnData = _dtDataSource.Clone
            _UnitCharge_Movement_Index = CStr(cboUnitStorageCharge.SelectedValue)

            For Each dr As DataRow In _drArrReturnData
                ' Matches the table row bound to the grid's current row, so the grid may be sorted
                ' in any order. Only that one row is copied.
                If dr Is CType(grdServiceCharge.CurrentRow.DataBoundItem, DataRowView).Row Then
                    _dtReturnData.Rows.Add(dr.ItemArray)
                End If
            Next

            ' Both branches give the same result: the form is confirmed when the bound table has
            ' at least one row, whatever is ticked.
            Select Case objStatus
                Case enuOperation_Type.OTHERCHARGE
                    If _drArrReturnData.Length = 0 Then
                        _boolConfirm = False
                    Else
                        _boolConfirm = True
                    End If
                Case enuOperation_Type.STORAGEANDHANDLINGCHARGE
                    If _drArrReturnData.Length = 0 Then
                        _boolConfirm = False
                    Else
                        _boolConfirm = True
                    End If
            End Select
            ' The checkbox is read even when it is hidden in storage-and-handling mode.
            _boolShowContrainer = chkShowContrainer.Checked
            ' The form closes only on success; if any step throws, the error is shown and the form
            ' stays open.
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnCancle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancle.Click
        Me.Close()
    End Sub

    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Try
            ' Setting each cell's Value raises CellValueChanged, so ticking all renumbers Seq row
            ' by row in grid order, and unticking all resets every Seq to 0.
            For count As Integer = 0 To grdServiceCharge.RowCount - 1
                grdServiceCharge.Rows(count).Cells("chkSelect").Value = chkSelectAll.Checked
            Next
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdServiceCharge_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdServiceCharge.CellValueChanged
        Try
            If e.RowIndex <= -1 Then Exit Sub
            With grdServiceCharge
                Select Case grdServiceCharge.Columns(e.ColumnIndex).Name.ToString.ToUpper
                    Case "CHKSELECT"
                        If CBool(.Rows(e.RowIndex).Cells("chkSelect").Value) Then
                            ' Commits pending edits first so the Max(Seq) computation sees the
                            ' values set on earlier ticks.
                            CType(grdServiceCharge.DataSource, DataTable).AcceptChanges()
                            _dtDataSource = CType(grdServiceCharge.DataSource, DataTable)
                            ' Gives the ticked row one more than the highest Seq. For example, if
                            ' ticked rows hold 1 and 2, the new row gets 3. Unticked rows go back
                            ' to 0, and the remaining numbers are not compacted.
                            Dim NewNo As Integer = _dtDataSource.Compute("Max(Seq)", "Seq>=0") + 1
                            .Rows(e.RowIndex).Cells("col_Seq").Value = NewNo
                        Else
                            .Rows(e.RowIndex).Cells("col_Seq").Value = 0
                        End If
                End Select
            End With

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Either radio button reloads the grid, discarding unconfirmed ticks and Seq edits, because
    ''' ShowService_Charge rebinds a fresh table.
    ''' </summary>
    Private Sub radOtherChargeSt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radOtherChargeSt.CheckedChanged
        Try
            ShowService_Charge()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub radOtherCharge_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radOtherCharge.CheckedChanged
        Try
            ShowService_Charge()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
