' Lets the user pick a purchase-order line for one SKU and exposes the picked line's balances to
' the caller. The constructor stores the SKU index and a PO number, and Load and Clear use both to
' fill the grid through ml_Receive_PO. Search adds a PO-number or date condition to the same
' query. Select or a double-click runs Submit, which reloads the chosen line by its item index,
' copies its fields into the read-only properties and hides the form.
Imports WMS_SM_Formula

Public Class frmPo_popup

#Region "Variable"
    Private _strSku_index As String = ""
    Private _strPo_Index As String = ""
    Private _strPo_No As String = ""
    ''' <summary>
    ''' Holds the PO number given to the constructor and passed to every query; _strPo_No is the
    ''' number of the row chosen in Submit.
    ''' </summary>
    Private _strPoNo As String = ""
    Private _dblQty As Double = 0.0
    Private _dblWeight As Double = 0.0
    Private _dblVolume As Double = 0.0
    ''' <summary>
    ''' Filled from Qty_Bal in Submit, so it is the remaining balance rather than the ordered
    ''' quantity held in _dblQty.
    ''' </summary>
    Private _dbTotalQty As Double = 0.0

#End Region

#Region "Constructors"
    Public Sub New(ByVal sku_Index As String, ByVal PO_No As String)

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.
        _strSku_index = sku_Index
        _strPoNo = PO_No
    End Sub
#End Region

#Region "Properties"
    Public ReadOnly Property dbTotalQty()
        Get
            Return _dbTotalQty
        End Get
    End Property

    Public ReadOnly Property strPo_Index()
        Get
            Return _strPo_Index
        End Get
    End Property

    Public ReadOnly Property strPoNo()
        Get
            Return _strPoNo
        End Get
    End Property

    Public ReadOnly Property strPo_No()
        Get
            Return _strPo_No
        End Get
    End Property

    Public ReadOnly Property dblQty()
        Get
            Return _dblQty
        End Get
    End Property

    Public ReadOnly Property dblWeight()
        Get
            Return _dblWeight
        End Get
    End Property

    Public ReadOnly Property dblVolume()
        Get
            Return _dblVolume
        End Get
    End Property
#End Region


    Private Sub frmPo_popup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Switches the form's captions and the grid column headers to English before any data is
        ' shown.
        Dim C_Language As New W_Language(W_Language.enmLanguage.EN)
        C_Language.SwitchLanguage(Me)
        C_Language.SW_Language_Column(Me, Me.grdPo)

        Dim Po As New ml_Receive_PO
        Po.getPo_BySku(_strSku_index, _strPoNo)
        Call Load_db_toGrd(Po.DataTable)
    End Sub


    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub

#Region "Function"
    ''' <summary>
    ''' Returns 1 on success, including when the table is empty, and -10 after showing any error;
    ''' the grid is cleared first so row i of the grid matches row i of the table.
    ''' </summary>
    Public Function Load_db_toGrd(ByVal DB As DataTable) As Integer
        Try
            Dim i As Integer = 0
            Me.grdPo.Rows.Clear()
            If DB.Rows.Count > 0 Then
                With Me.grdPo
                    For i = 0 To DB.Rows.Count - 1
                        .Rows.Add()
                        .Rows(i).Cells("ColPoI_Index").Value = DB.Rows(i).Item("PurchaseOrderItem_Index").ToString
                        .Rows(i).Cells("colPoNo").Value = DB.Rows(i).Item("PurchaseOrder_No").ToString
                        .Rows(i).Cells("colPoDate").Value = Format(CDate(DB.Rows(i).Item("PurchaseOrder_Date")), "dd/MM/yyyy").ToString
                        .Rows(i).Cells("Col_QTY").Value = DB.Rows(i).Item("Qty").ToString
                        ' Col_QTY shows the ordered Qty while Col_TotalQty shows the outstanding
                        ' Qty_Bal.
                        .Rows(i).Cells("Col_TotalQty").value = DB.Rows(i).Item("Qty_Bal").ToString
                    Next
                End With
            End If
            Return 1
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return -10
        End Try
    End Function

    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        Call Submit()
    End Sub

    ''' <summary>
    ''' Returns 1 when it finishes, 0 when the current row index is negative, and -10 after showing
    ''' an error such as when no row is current.
    ''' </summary>
    Public Function Submit() As Integer
        Try
            Dim Po As New ml_Receive_PO
            Dim strSource As String = ""

            If Me.grdPo.CurrentRow.Index < 0 Then Exit Function

            strSource = _
            Me.grdPo.Rows(Me.grdPo.CurrentRow.Index).Cells("ColPoI_Index").Value.ToString


            ' Queries again by the item index so that the weight, volume and PO index come from
            ' the database and not from the grid.
            Po.getPo_byPoi_Index(strSource)
            If Po.DataTable.Rows.Count > 0 Then
                _strPo_No = Me.grdPo.CurrentRow.Cells("colPoNo").Value
                _dblWeight = Po.DataTable.Rows(0).Item("Weight_Bal")
                _dblVolume = Po.DataTable.Rows(0).Item("Volume_Bal")
                _strPo_Index = Po.DataTable.Rows(0).Item("PurchaseOrder_Index")
                _dbTotalQty = Po.DataTable.Rows(0).Item("Qty_Bal")
                _dblQty = Po.DataTable.Rows(0).Item("qty")

                ' Hides the form without closing it, so the values are held for the properties;
                ' nothing is hidden when the query returns no rows.
                Me.Visible = False
            End If


            Return 1
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return -10
        End Try
    End Function

    Private Sub grdPo_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPo.CellDoubleClick
        Call Submit()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim Po As New ml_Receive_PO
        Dim Condition As String = ""
        Select Case cboCondition.SelectedIndex
            Case 0
                ' Doubling each single quote keeps the text inside the SQL literal, so O'Neil
                ' becomes 'O''Neil'.
                Condition = "Po.PurchaseOrder_No = '" & txtCondition.Text.Replace("'", "''") & "'"
            Case 1
                ' The % on both sides matches the typed text anywhere in the date value.
                Condition = "Po.PurchaseOrder_Date like '%" & txtCondition.Text.Replace("'", "''") & "%'"
            Case Else
                ' Applies a condition on an empty PO number when neither option is selected.
                Condition = "Po.PurchaseOrder_No = ''"
        End Select
        Po.getPo_bysku(_strSku_index, Condition, _strPoNo)
        Call Load_db_toGrd(Po.DataTable)

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Reloads the unfiltered list for the SKU and PO number, the same way Load does.
        Dim Po As New ml_Receive_PO
        Po.getPo_BySku(_strSku_index, _strPoNo)
        Call Load_db_toGrd(Po.DataTable)

    End Sub

#End Region
End Class
