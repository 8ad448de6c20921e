' Shows a popup grid of customer shipping locations and lets the user pick one. On load it
' translates the form, puts _Customer_Shipping_ID into the search box and fills the grid by
' running getCustomershipLocation; the Search and Add buttons run it again. That method builds a
' WHERE fragment from an optional caller-set strAddStrWhere and the typed code, queries the data
' layer, and rebuilds the grid rows. Selecting, by button or double-click, copies the current
' row's cells into private fields that the read-only properties expose, then closes the form.
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Master_Datalayer.ms_Customer_Shipping_Location
Public Class frmCus_Ship_Location_Popup
    ''' <summary>
    ''' _Customer_Shipping_Index is passed on to the add-location form, and _Customer_Shipping_ID
    ''' becomes the initial search text when the form loads.
    ''' </summary>
    Public _Customer_Shipping_Index As String = ""
    Public _Customer_Shipping_ID As String = ""
    ''' <summary>
    ''' The selected-row fields start empty and are only filled by btn_select_Click, so they stay
    ''' empty after Cancel or a selection from an empty grid.
    ''' </summary>
    Private _Customer_Shipping_Location_Index As String = ""
    Private _strCustomer_Shipping_Location_Name As String = ""
    Private _strAdd_Customer_Shipping_Location As String = ""
    Private _strTELShipping_Location As String = ""
    Private _strFaxShipping_Location As String = ""
    Private _strAddStrWhere As String = ""
    Private _Route_Index As String = ""
    Private _Route As String = "'"
    Public Property Route As String
        Get
            Return _Route
        End Get
        Set(ByVal value As String)
            _Route = value
        End Set
    End Property
    Public Property Route_Index As String
        Get
            Return _Route_Index
        End Get
        Set(ByVal value As String)
            _Route_Index = value
        End Set
    End Property
    Public Property strAddStrWhere As String
        Get
            Return _strAddStrWhere
        End Get
        Set(ByVal value As String)
            _strAddStrWhere = value
        End Set
    End Property
    Public ReadOnly Property Customer_Shipping_Location_Index As String
        Get
            Return _Customer_Shipping_Location_Index
        End Get
    End Property

    Public ReadOnly Property strCustomer_Shipping_Location_Name As String
        Get
            Return _strCustomer_Shipping_Location_Name
        End Get
    End Property

    Public ReadOnly Property strAdd_Customer_Shipping_Location As String
        Get
            Return _strAdd_Customer_Shipping_Location
        End Get
    End Property

    Public ReadOnly Property strTELShipping_Location As String
        Get
            Return _strTELShipping_Location
        End Get
    End Property

    Public ReadOnly Property strFaxShipping_Location As String
        Get
            Return _strFaxShipping_Location
        End Get
    End Property


    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click

        Close()

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        Try

            ' The add form is modal, so the search below runs only after it closes and can show a
            ' location just added.
            Dim frm As New frmCustomer_Shipping_Location
            frm.Customer_Shipping_Index = _Customer_Shipping_Index
            frm.ShowDialog()
            btnSearch_Click(sender, e)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        Try
            ' With an empty grid, nothing is copied and the fields keep their earlier values, but
            ' the form still closes.
            If grdPopupList.Rows.Count > 0 Then
                ' The cell names must match the column names filled in getCustomershipLocation;
                ' the "Customer_Name" column actually holds Shipping_Location_Name.
                _Customer_Shipping_Location_Index = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("System_Index").Value
                _strCustomer_Shipping_Location_Name = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("Customer_Name").Value
                _strAdd_Customer_Shipping_Location = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("col_Add").Value
                _strTELShipping_Location = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("Col_TEl").Value
                _strFaxShipping_Location = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("Col_FAX").Value
                _Route_Index = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("col_RouteIndex").Value
                _Route = grdPopupList.Rows(grdPopupList.CurrentRow.Index).Cells("col_Route").Value
            End If
            Close()
        Catch ex As Exception

            W_Language.W_MSG_Error(ex.Message)

        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            getCustomershipLocation()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub getCustomershipLocation()

        Dim objCus As New WMS_STD_Master_Datalayer.ms_Customer_Shipping_Location(WMS_STD_Master_Datalayer.ms_Customer_Shipping_Location.enuOperation_Type.getAllData_In_Popup)
        Dim dtbCus As New DataTable
        Dim strWhere As String = ""


        Dim intIndex_S As Integer
        Try

            ' Only condition index 0, the location code, adds a filter; any other choice leaves
            ' strWhere empty. Quotes are doubled and no wildcards are added, so typing A'1 gives
            ' Like 'A''1', an exact match unless the user types % or _.
            If Trim(txtCondition.Text) <> "" Then
                intIndex_S = cboCondition.SelectedIndex
                If intIndex_S = 0 Then
                    strWhere = " AND  Customer_Shipping_Location_Id Like '" & txtCondition.Text.Replace("'", "''") & "' "
                End If
            End If
            ' A non-empty strAddStrWhere, which starts with its own Where, comes first and the code
            ' filter is added to it with AND, so both conditions apply.
            If _strAddStrWhere <> "" Then
                strWhere = _strAddStrWhere & strWhere
            End If
            objCus.getCus_Ship_Locartion_SearchPopUp(strWhere)
            dtbCus = objCus.DataTable

            ' The grid is cleared before refilling so that new rows start at index 0 and line up
            ' with the DataTable index inti.
            grdPopupList.Rows.Clear()
            grdPopupList.Refresh()

            For inti As Integer = 0 To dtbCus.Rows.Count - 1

                'Add Data Row
                grdPopupList.Rows.Add()
                ' ToString turns a DBNull value into an empty string, so null columns show as
                ' blank cells.
                grdPopupList.Rows(inti).Cells("System_Index").Value = dtbCus.Rows(inti)("Customer_Shipping_Location_Index").ToString
                grdPopupList.Rows(inti).Cells("Customer_Id").Value = dtbCus.Rows(inti)("Customer_Shipping_Location_Id").ToString
                grdPopupList.Rows(inti).Cells("Customer_Name").Value = dtbCus.Rows(inti)("Shipping_Location_Name").ToString
                grdPopupList.Rows(inti).Cells("Col_Add").Value = dtbCus.Rows(inti)("Address").ToString
                grdPopupList.Rows(inti).Cells("Col_TEl").Value = dtbCus.Rows(inti)("Tel").ToString
                grdPopupList.Rows(inti).Cells("Col_FAX").Value = dtbCus.Rows(inti)("Fax").ToString
                grdPopupList.Rows(inti).Cells("col_RouteIndex").Value = dtbCus.Rows(inti)("Route_Index").ToString
                grdPopupList.Rows(inti).Cells("col_Route").Value = dtbCus.Rows(inti)("Route").ToString

            Next

        Catch ex As Exception

            ' The error is passed on to the caller's handler, which shows the message.
            Throw ex

        Finally
            ' Both references are dropped whether or not the query succeeded.
            objCus = Nothing
            dtbCus = Nothing
        End Try

    End Sub

    Private Sub frmCus_Ship_Location_Popup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Try

            Dim W_LG_Customer_Shipping_Location As New W_Language(enmLanguage.W_LG_Customer_Shipping_Location)

            ' Translates the form's controls and then the grid's column headers for the customer
            ' shipping location screen.
            W_LG_Customer_Shipping_Location.SwitchLanguage(Me, -10)
            W_LG_Customer_Shipping_Location.SW_Language_Column(Me, grdPopupList, -10)


            txtCondition.Text = _Customer_Shipping_ID
            ' Index 0 is the only choice that getCustomershipLocation turns into a filter, so the
            ' preset ID is applied on the first load.
            cboCondition.SelectedIndex = 0

            getCustomershipLocation()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub grdPopupList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPopupList.CellDoubleClick

        Try

            ' A double-click on a header has RowIndex -1 and is ignored, so it never selects a
            ' row.
            If e.RowIndex < 0 Then Exit Sub
            If grdPopupList.Rows.Count > 0 Then
                btn_select_Click(sender, e)
            End If
            ' The form is hidden after the select handler has already copied the row and called
            ' Close.
            Me.Visible = False

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
End Class
