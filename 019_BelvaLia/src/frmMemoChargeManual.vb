' Lets the user pick manual service charges for one customer and document type, then hands the
' ticked rows back to the caller. The constructor fixes the document type. The caller must set
' Customer_Index before the form loads, because the load handler reads both values to build the
' filter passed to svar_Handling, whose DataTable becomes the grid's source. The Select button
' copies the rows whose chkSelect column is 1 into drArrReturnData and dtReturnData and sets
' boolConfirm, which the caller reads after the form closes. Cancel closes without touching them.
Imports WMS_STD_Master
Imports BelvaLia_Datalayer

Public Class frmMemoChargeManual
    Private _DocumentType_Index As String

    ''' <summary>
    ''' Stays False unless Select finds at least one ticked row, so Cancel, an empty grid or no
    ''' ticks all report no confirmation.
    ''' </summary>
    Private _boolConfirm As Boolean = False
    Private _drArrReturnData() As DataRow
    Private _dtReturnData As New DataTable
    Private _Customer_Index As String = ""
    Public Sub New(ByVal DocumentType_Index As String)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _DocumentType_Index = DocumentType_Index
    End Sub
    Public ReadOnly Property boolConfirm() As Boolean
        Get
            Return _boolConfirm
        End Get
    End Property

    Public ReadOnly Property drArrReturnData() As DataRow()
        Get
            Return _drArrReturnData
        End Get
    End Property

    Public ReadOnly Property dtReturnData() As DataTable
        Get
            Return _dtReturnData
        End Get
    End Property
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub
    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        Try
            If grdServiceCharge.Rows.Count = 0 Then
                _boolConfirm = False
            Else
                ' Commits pending row changes on the grid's table before the chkSelect filter
                ' below runs.
                CType(grdServiceCharge.DataSource, DataTable).AcceptChanges() ' accept changed to datatable

                Dim Dt As New DataTable        ' create datatable 
                Dt = CType(grdServiceCharge.DataSource, DataTable)   ' set datasource
                _drArrReturnData = Dt.Select("chkSelect=1")
                ' Clone copies only the schema, and adding each ItemArray gives a separate table
                ' holding copies of the selected values; for example, three ticked rows out of ten
                ' yield a three-row table.
                _dtReturnData = Dt.Clone()
                For Each dr As DataRow In _drArrReturnData
                    _dtReturnData.Rows.Add(dr.ItemArray)
                Next

                If _drArrReturnData.Length > 0 Then
                    _boolConfirm = True
                End If
            End If
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub frmMemoChargeManual_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            grdServiceCharge.AutoGenerateColumns = False
            Dim sv_Handling As New svar_Handling
            Dim dt_Handling As New DataTable
            Dim whereClause As String = ""

            ' Each condition begins with " and ". Single quotes are doubled so a value like A'B
            ' stays inside the literal, and & "" turns Nothing into an empty string.
            whereClause += " and Customer_index ='" + Replace(_Customer_Index & "", "'", "''") + "'"
            whereClause += " and DocumentType_Index ='" + Replace(_DocumentType_Index & "", "'", "''") + "'"
            whereClause += " and ServiceFee_Unit_Index <>  8 and IsAuto = 0"

            sv_Handling.getServiceHandling(whereClause)
            dt_Handling = sv_Handling.DataTable
            grdServiceCharge.DataSource = dt_Handling
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Try
            ' Overwrites each row's chkSelect cell with the box's state, so unticking it also
            ' clears rows that were ticked one by one.
            For Row As Integer = 0 To grdServiceCharge.RowCount - 1
                grdServiceCharge.Rows(Row).Cells("chkSelect").Value = chkSelectAll.Checked
            Next
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
