' Shows a popup list of shipments for one customer, lets the user narrow it by shipment number or
' supplier name, and hands the chosen row back to the caller. The caller sets Customer_Index
' before the form loads, because loading runs the first search with it. Picking a row, by the
' Select button or a double-click, copies that row's cells into private fields exposed through
' read-only properties. The form is then hidden rather than closed, so those properties stay
' readable. Cancel closes the form instead.
Imports System.Data
Imports System.Data.SqlClient
Imports WMS_SM_Formula
Imports WMS_SM_Basic
Imports WMS_SM_Basic_Automode
Imports WMS_SM_Basic_ModuleName
Imports WMS_SM_Basic_Ml_Station


Imports GarteMex.DataAccess

Public Class frmPopup_Shipment

#Region " Variable "

    Private _Shipment_No As String
    Public ReadOnly Property Shipment_No() As String
        Get
            Return _Shipment_No
        End Get
    End Property

    Private _Shipment_Index As String
    Public ReadOnly Property Shipment_Index() As String
        Get
            Return _Shipment_Index
        End Get
    End Property

    Private _Customer_ID As String
    Public ReadOnly Property Customer_ID() As String
        Get
            Return _Customer_ID
        End Get
    End Property

    ''' <summary>
    ''' This is the only writable property. Its value filters every search, and selecting a row
    ''' overwrites it with that row's customer index.
    ''' </summary>
    Private _Customer_Index As String = ""
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)

            _Customer_Index = value

        End Set
    End Property

    Private _Customer_Name As String
    Public ReadOnly Property Customer_Name() As String
        Get
            Return _Customer_Name
        End Get
    End Property

    Private _Supplier_ID As String
    Public ReadOnly Property Supplier_ID() As String
        Get
            Return _Supplier_ID
        End Get
    End Property

    Private _Supplier_Index As String
    Public ReadOnly Property Supplier_Index() As String
        Get
            Return _Supplier_Index
        End Get
    End Property

    Private _Supplier_Name As String
    Public ReadOnly Property Supplier_Name() As String
        Get
            Return _Supplier_Name
        End Get
    End Property

#End Region

    ''' <summary>
    ''' The search runs here without its own error handler, so a failing query raises out of Load.
    ''' </summary>
    Private Sub frmPopup_Shipment_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oL_Language As New W_Language(W_Language.enmLanguage.Thai)
        oL_Language.SwitchLanguage(Me)
        oL_Language.SW_Language_Column(Me, grdPopupList)

        ' The grid shows only its designer-defined columns. The named cells read on selection
        ' depend on those columns.
        grdPopupList.AutoGenerateColumns = False

        ' Index 0 matches the shipment number exactly, and index 1 matches supplier names by
        ' prefix. Other indexes add no text filter.
        cboCondition.SelectedIndex = 0


        getShipmentSearch()

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            getShipmentSearch()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

#Region " Function "
    ''' <summary>
    ''' Builds a SQL condition string, always limited to the current customer, then adds at most one
    ''' text filter. The string is passed to ml_Receive_Shipment, and the grid is bound to the table
    ''' it fills.
    ''' </summary>
    Private Sub getShipmentSearch()

        Dim oL_Receive_Shipment As New ml_Receive_Shipment
        Dim oL_Table As New DataTable

        Dim aL_Condition As String

        ' Single quotes in the customer index are doubled, so O'Brien becomes O''Brien inside the
        ' quoted literal.
        aL_Condition = " AND shtb_Shipment.Customer_index = '" & Replace(Me.Customer_Index, "'", "''") & "'"

        Try
            If Trim(txtCondition.Text) <> "" Then
                Select Case cboCondition.SelectedIndex
                    Case 0
                        ' Quotes in the typed text are removed rather than doubled, so O'Neil is
                        ' searched as ONeil.
                        aL_Condition &= " AND  Shipment_No = '" & txtCondition.Text.Replace("'", "") & "' "
                    Case 1
                        ' The typed text becomes a prefix pattern, so "ab" yields Like 'ab%'.
                        aL_Condition &= " AND Supplier_Name Like '" & txtCondition.Text.Replace("'", "") & "%' "

                End Select
            End If
            oL_Receive_Shipment.getPopUp_Shipment_Search(aL_Condition)
            grdPopupList.DataSource = oL_Receive_Shipment.DataTable
        Catch ex As Exception
            ' Rethrows the exception so the calling handler shows the message.
            Throw ex
        Finally
            oL_Receive_Shipment = Nothing
            oL_Table = Nothing
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Copies the current row into the fields behind the public properties, then hides the form so
    ''' the caller can read them.
    ''' </summary>
    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        ' When the grid is empty, the fields keep any earlier values, yet the form still hides.
        If grdPopupList.Rows.Count > 0 Then
            _Shipment_No = grdPopupList.CurrentRow.Cells("col_No").Value.ToString()
            _Shipment_Index = grdPopupList.CurrentRow.Cells("col_Index").Value.ToString()
            _Customer_ID = grdPopupList.CurrentRow.Cells("col_Customer_ID").Value.ToString()
            _Customer_Name = grdPopupList.CurrentRow.Cells("col_Customer_Name").Value.ToString()
            _Customer_Index = grdPopupList.CurrentRow.Cells("col_Customer_Index").Value.ToString()
            _Supplier_ID = grdPopupList.CurrentRow.Cells("col_Supplier_ID").Value.ToString()
            _Supplier_Name = grdPopupList.CurrentRow.Cells("col_Supplier_Name").Value.ToString()
            _Supplier_Index = grdPopupList.CurrentRow.Cells("col_Supplier_Index").Value.ToString()

        End If
        Me.Visible = False

    End Sub





    ''' <summary>
    ''' Selects the row exactly as the Select button does, but shows any error instead of raising
    ''' it.
    ''' </summary>
    Private Sub grdPopupList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPopupList.CellDoubleClick
        Try
            If grdPopupList.Rows.Count > 0 Then

                _Shipment_No = grdPopupList.CurrentRow.Cells("col_No").Value.ToString()
                _Shipment_Index = grdPopupList.CurrentRow.Cells("col_Index").Value.ToString()
                _Customer_ID = grdPopupList.CurrentRow.Cells("col_Customer_ID").Value.ToString()
                _Customer_Name = grdPopupList.CurrentRow.Cells("col_Customer_Name").Value.ToString()
                _Customer_Index = grdPopupList.CurrentRow.Cells("col_Customer_Index").Value.ToString()
                _Supplier_ID = grdPopupList.CurrentRow.Cells("col_Supplier_ID").Value.ToString()
                _Supplier_Name = grdPopupList.CurrentRow.Cells("col_Supplier_Name").Value.ToString()
                _Supplier_Index = grdPopupList.CurrentRow.Cells("col_Supplier_Index").Value.ToString()

            End If
            Me.Visible = False
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

End Class
