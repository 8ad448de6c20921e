' Lets the user pick service-charge rows for one invoice and hands the picks back to the caller
' through read-only properties once the dialog closes. The constructor fixes the operation type,
' and the caller sets Invoice_Index before the form loads, because the load handler passes both to
' the data layer to fill the grid. Ticking a row's checkbox gives it the next sequence number, so
' confirming returns the ticked rows in the order they were picked. Confirm closes the form only
' after the count rule for the current type passes; Cancel closes with boolConfirm still False.
Imports WMS_STD_Master
Imports WMS_STD_Master.W_Language
Imports BelvaLia_Datalayer.Report_Customize_Invoice
Imports BelvaLia_Datalayer
Public Class frmPrintCharge
    ''' <summary>
    ''' These values go straight to getGroupServiceCharge_Invoice_New and also choose the
    ''' preselection and confirm rules.
    ''' </summary>
    Enum enuOperation_Type
        STORAGEANDHANDLINGCHARGE = 9
        OTHERCHARGE = 99
    End Enum

    Private _Invoice_Index As String = ""
    ''' <summary>
    ''' Stays False unless confirm passes, so callers can tell a confirmed pick from Cancel or a
    ''' plain close.
    ''' </summary>
    Private _boolConfirm As Boolean = False
    Private _boolShowContrainer As Boolean = True
    Private _UnitCharge_Movement_Index As String = ""
    Private _drArrReturnData As DataRow()
    Private _dtReturnData As New DataTable
    Private _dtDataSource As New DataTable

    Property Invoice_Index() As String
        Get
            Return _Invoice_Index
        End Get
        Set(ByVal Value As String)
            _Invoice_Index = Value
        End Set
    End Property
    ReadOnly Property boolConfirm() As Boolean
        Get
            Return _boolConfirm
        End Get
    End Property
    ReadOnly Property boolShowContrainer() As Boolean
        Get
            Return _boolShowContrainer
        End Get
    End Property
    ReadOnly Property UnitCharge_Movement_Index() As String
        Get
            Return _UnitCharge_Movement_Index
        End Get
    End Property
    ReadOnly Property drArrReturnData() As DataRow()
        Get
            Return _drArrReturnData
        End Get
    End Property
    ReadOnly Property dtReturnData() As DataTable
        Get
            Return _dtReturnData
        End Get
    End Property
    ReadOnly Property dtDataSource() As DataTable
        Get
            Return _dtDataSource
        End Get
    End Property
    ''' <summary>
    ''' Set once in the constructor, before Load, and read by ShowService_Charge and
    ''' btnConfirm_Click.
    ''' </summary>
    Dim objStatus As enuOperation_Type
    Sub New(ByVal Operation_Type As enuOperation_Type)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        objStatus = Operation_Type


    End Sub
    Private Sub frmPrintCharge_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim c As New W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai)
            c.SwitchLanguage(Me, W_Language.Formname.FrmPrintCharge)
            c.SW_Language_Column(Me, grdServiceCharge, W_Language.Formname.FrmPrintCharge)
            ' With automatic generation off, the grid shows only its designer columns rather than
            ' one column per table column.
            grdServiceCharge.AutoGenerateColumns = False
            ShowService_Charge()
            setComboBoxUnitFee(cboUnitStorageCharge)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub setComboBoxUnitFee(ByVal pcboUnitFee As ComboBox)
        Dim mySvms_ServiceFee_Unit As New svms_ServiceFee_Unit(svms_ServiceFee_Unit.enuOperation_Type.SelectItem)
        Dim dtUnit As New DataTable
        Try
            mySvms_ServiceFee_Unit.SelectUnitbyGroup("1")
            dtUnit = mySvms_ServiceFee_Unit.DataTable
            Dim dtRow As DataRow
            dtRow = dtUnit.NewRow
            ' A placeholder row is put at index 0 and selected, so if the user never picks a unit,
            ' UnitCharge_Movement_Index comes back as "-11".
            dtRow("ServiceFee_Unit_Index") = "-11"
            dtRow("Description") = "ไม่ระบุ"
            dtUnit.Rows.InsertAt(dtRow, 0)
            With pcboUnitFee
                .DisplayMember = "Description"
                .ValueMember = "ServiceFee_Unit_Index"
                .DataSource = dtUnit
            End With

            pcboUnitFee.SelectedValue = "-11"
        Catch ex As Exception
            Throw ex
        Finally
            mySvms_ServiceFee_Unit = Nothing
            dtUnit = Nothing
        End Try


    End Sub

    Public Sub ShowService_Charge()
        Dim dbm As New BelvaLia_Datalayer.Report_Customize_Invoice
        Dim dtServiceCharge As New DataTable
        Try
            dbm.getGroupServiceCharge_Invoice_New(_Invoice_Index, objStatus)

            dtServiceCharge = dbm.DataTable
            grdServiceCharge.DataSource = dtServiceCharge
            ' For storage and handling, the first row or the first two rows are ticked up front.
            ' Setting these cell values raises CellValueChanged, which gives the rows sequence
            ' numbers.
            Select Case objStatus
                Case enuOperation_Type.STORAGEANDHANDLINGCHARGE
                    If grdServiceCharge.Rows.Count = 1 Then
                        grdServiceCharge.Rows(0).Cells("chkSelect").Value = True
                    ElseIf dtServiceCharge.Rows.Count > 1 Then
                        grdServiceCharge.Rows(0).Cells("chkSelect").Value = True
                        grdServiceCharge.Rows(1).Cells("chkSelect").Value = True
                    End If

                    chkShowContrainer.Visible = False
                Case enuOperation_Type.OTHERCHARGE
                    col_UnitPrice.Visible = False
                    ' For other charges, pending edits are committed and the bound table is kept
                    ' as the data source without preselecting anything.
                    CType(grdServiceCharge.DataSource, DataTable).AcceptChanges()
                    _dtDataSource = CType(grdServiceCharge.DataSource, DataTable)
            End Select

        Catch ex As Exception
            Throw ex
        Finally
            dbm = Nothing
            dtServiceCharge = Nothing
        End Try

    End Sub

    Private Sub btnConfirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirm.Click
        Try
            ' Committing first makes the latest checkbox and Seq edits visible to Select. Sorting
            ' by Seq returns the rows in the order they were ticked.
            CType(grdServiceCharge.DataSource, DataTable).AcceptChanges()
            _dtDataSource = CType(grdServiceCharge.DataSource, DataTable)
            _drArrReturnData = _dtDataSource.Select("chkSelect=1", "Seq")

            Dim dr_ReturnData As DataRow
            ' Clone copies only the schema. Rows are added by their ItemArray values because a
            ' DataRow can belong to only one DataTable.
            _dtReturnData = _dtDataSource.Clone

            _UnitCharge_Movement_Index = cboUnitStorageCharge.SelectedValue

            For Each dr_ReturnData In _drArrReturnData
                _dtReturnData.Rows.Add(dr_ReturnData.ItemArray)
            Next

            ' If no other-charge row is ticked, the handler returns silently and the form stays
            ' open. For storage and handling, ticking three or more rows shows a message and keeps
            ' the form open, while zero, one or two rows pass.
            Select Case objStatus
                Case enuOperation_Type.OTHERCHARGE
                    If _drArrReturnData.Length = 0 Then
                        Exit Sub
                    End If
                    _boolConfirm = True
                Case enuOperation_Type.STORAGEANDHANDLINGCHARGE
                    If _drArrReturnData.Length > 2 Then
                        W_MSG_Information("สามารถเลือกรายการได้ 2 รายการ")
                        Exit Sub
                    End If
                    _boolConfirm = True
            End Select

            ' This is read only after the count rule passes.
            _boolShowContrainer = chkShowContrainer.Checked
            Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try


    End Sub

    Private Sub btnCancle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancle.Click
        ' Closes without touching boolConfirm, so the caller sees False.
        Close()
    End Sub

    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Try
            ' Each assignment raises CellValueChanged, so ticking all rows numbers them in grid
            ' order and unticking resets every Seq to 0.
            For i As Integer = 0 To grdServiceCharge.RowCount - 1
                grdServiceCharge.Rows(i).Cells("chkSelect").Value = chkSelectAll.Checked
            Next
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub grdServiceCharge_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdServiceCharge.CellValueChanged

        Try
            Dim iCount As Int32

            ' A negative row index means the header row, which has no checkbox to handle.
            If e.RowIndex <= -1 Then
                Exit Sub
            End If
            With Me.grdServiceCharge
                Select Case Me.grdServiceCharge.Columns(e.ColumnIndex).Name.ToString.ToUpper
                    Case "CHKSELECT"
                        If CType(.Rows(e.RowIndex).Cells("chkSelect").Value, Boolean) = True Then
                            CType(grdServiceCharge.DataSource, DataTable).AcceptChanges()
                            _dtDataSource = CType(grdServiceCharge.DataSource, DataTable)
                            ' For example, if the Seq values are 0, 1 and 2, the maximum is 2 and
                            ' the newly ticked row gets 3. If every Seq is 0, the next ticked row
                            ' gets 1. Unticked rows keep Seq 0, so they never raise the maximum.
                            iCount = _dtDataSource.Compute("Max(Seq)", "Seq>=0") + 1
                            .Rows(e.RowIndex).Cells("col_Seq").Value = iCount
                        Else
                            .Rows(e.RowIndex).Cells("col_Seq").Value = 0
                        End If

                End Select
            End With


        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try


    End Sub


End Class
