' Shows a pick list of advance ship notices for one customer, lets the user narrow it by notice
' number or by supplier name prefix, and hands the chosen row back through read-only properties.
' The caller must set Customer_Index before the form loads, because Load runs getASNSearch at once
' with that value as the fixed filter. Selecting by button or double-click copies eight cells of
' the current row into the private fields and closes the form. Cancel closes without touching
' them, so the properties keep whatever they held before: Nothing on first use, except
' Customer_Index.
Imports WMS_SM_Formula
Imports WMS_SM_Formula.W_Language

Public Class frmPopUp_ASN

    Private _ASN_No As String
    Public _ASN_Index As String
    Public _Customer_ID As String
    ''' <summary>
    ''' Starts as an empty string, so an unset index still builds a well-formed filter,
    ''' Customer_index = ''.
    ''' </summary>
    Private _Customer_Index As String = ""
    Private _Customer_Name As String
    Private _Supplier_ID As String
    Private _Supplier_Index As String
    Private _Supplier_Name As String

#Region "Public Property"

    Public ReadOnly Property ASN_No() As String
        Get
            Return _ASN_No
        End Get
       
    End Property

    Public ReadOnly Property ASN_Index() As String
        Get
            Return _ASN_Index
        End Get

    End Property
    Public ReadOnly Property Customer_ID() As String
        Get
            Return _Customer_ID
        End Get

    End Property

    ''' <summary>
    ''' The only writable property. It is the caller's input to the search filter, and a selection
    ''' overwrites it with the chosen row's customer index.
    ''' </summary>
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
    End Property
    Public ReadOnly Property Customer_Name() As String
        Get
            Return _Customer_Name
        End Get

    End Property
    Public ReadOnly Property Supplier_ID() As String
        Get
            Return _Supplier_ID
        End Get

    End Property
    Public ReadOnly Property Supplier_Index() As String
        Get
            Return _Supplier_Index
        End Get

    End Property

    Public ReadOnly Property Supplier_Name() As String
        Get
            Return _Supplier_Name
        End Get

    End Property

#End Region

#Region "Method"


    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub frmPopUpOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim l_Language As New W_Language(W_Language.enmLanguage.Thai)
            l_Language.SwitchLanguage(Me)
            l_Language.SW_Language_Column(Me, grdPopupList)

            ' Turned off so the grid shows only its designed columns, whose names (col_No,
            ' col_Index and the rest) the select handlers read cells by.
            grdPopupList.AutoGenerateColumns = False
            cboCondition.SelectedIndex = 0

            getASNSearch()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a filter string of AND clauses, passes it to ml_ASN.getPopUp_ASN_Search, and binds
    ''' that object's DataTable to the grid. It is called on Load and on each search click.
    ''' </summary>
    Private Sub getASNSearch()
        Dim ml_ASN As ml_Receive_ASN
        Dim l_dt As DataTable
        Dim lc_OrderSearch As String
        ml_ASN = New ml_Receive_ASN
        l_dt = New DataTable
        ' The customer clause is always applied. Embedded quotes are doubled, so an index such as
        ' O'K becomes O''K inside the literal.
        lc_OrderSearch = " AND tb_AdvanceShipNotice.Customer_index = '" & Replace(Customer_Index, "'", "''") & "'"
        Try
            ' A blank or whitespace-only condition adds no clause, so every notice of the customer
            ' is listed.
            If Trim(txtCondition.Text) <> "" Then
                Select Case cboCondition.SelectedIndex
                    Case 0 'เลขที่ใบ  ASN
                        ' Exact match on the notice number. Quotes are removed rather than
                        ' escaped, so AB'C is searched as ABC.
                        lc_OrderSearch &= " AND  AdvanceShipNotice_No = '" & txtCondition.Text.Replace("'", "") & "' "
                    Case 1 'ผู้จัดจำหน่าย
                        ' Prefix match: the trailing % makes Sia find every supplier name that
                        ' begins with Sia.
                        lc_OrderSearch &= " AND Supplier_Name Like '" & txtCondition.Text.Replace("'", "") & "%' "
                   
                End Select
            End If
            ml_ASN.getPopUp_ASN_Search(lc_OrderSearch)
            grdPopupList.DataSource = ml_ASN.DataTable

        Catch ex As Exception
            ' Passes the error up so that Load and btnSearch_Click report it through W_MSG_Error.
            Throw ex
        Finally
            ml_ASN = Nothing
            l_dt = Nothing
        End Try
    End Sub

    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        Try
            ' With an empty grid the fields stay as they were but the form still closes, so the
            ' caller sees the earlier values.
            If grdPopupList.Rows.Count > 0 Then
                _ASN_No = grdPopupList.CurrentRow.Cells("col_No").Value.ToString()
                _ASN_Index = grdPopupList.CurrentRow.Cells("col_Index").Value.ToString()
                _Customer_ID = grdPopupList.CurrentRow.Cells("col_Customer_ID").Value.ToString()
                _Customer_Name = grdPopupList.CurrentRow.Cells("col_Customer_Name").Value.ToString()
                _Customer_Index = grdPopupList.CurrentRow.Cells("col_Customer_Index").Value.ToString()
                _Supplier_ID = grdPopupList.CurrentRow.Cells("col_Supplier_ID").Value.ToString()
                _Supplier_Name = grdPopupList.CurrentRow.Cells("col_Supplier_Name").Value.ToString()
                _Supplier_Index = grdPopupList.CurrentRow.Cells("col_Supplier_Index").Value.ToString()
            End If
            Me.Close()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            getASNSearch()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdPopupList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPopupList.CellDoubleClick
        Try
            If grdPopupList.Rows.Count > 0 Then
                ' Same copy as in btn_select_Click. A change to the grid's column names must be
                ' made in both handlers.
                _ASN_No = grdPopupList.CurrentRow.Cells("col_No").Value.ToString()
                _ASN_Index = grdPopupList.CurrentRow.Cells("col_Index").Value.ToString()
                _Customer_ID = grdPopupList.CurrentRow.Cells("col_Customer_ID").Value.ToString()
                _Customer_Name = grdPopupList.CurrentRow.Cells("col_Customer_Name").Value.ToString()
                _Customer_Index = grdPopupList.CurrentRow.Cells("col_Customer_Index").Value.ToString()
                _Supplier_ID = grdPopupList.CurrentRow.Cells("col_Supplier_ID").Value.ToString()
                _Supplier_Name = grdPopupList.CurrentRow.Cells("col_Supplier_Name").Value.ToString()
                _Supplier_Index = grdPopupList.CurrentRow.Cells("col_Supplier_Index").Value.ToString()
            End If
            Me.Close()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region


End Class
