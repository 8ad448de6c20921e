' Shows a modal pick-list of customer receive locations and hands the chosen one back through its
' public properties. On load it translates the form and grid, selects the first search field and
' fills the grid. getShipping_Location builds a WHERE clause from the search text, the chosen
' field, the optional Customer_Index and a status filter, then binds the data layer's search
' result to the grid. Double-clicking a row or pressing select copies that row's index, id and
' name into the properties and closes the form. Cancel empties the index before closing, and Add
' opens the edit form for a new location and then reloads the list.
Imports WMS_STD_Formula.W_Module


Public Class frmCustomer_Receive_Location_PopUp
    Private _Customer_Receive_Location_Index As String = ""
    Public Property Customer_Receive_Location_Index() As String
        Get
            Return _Customer_Receive_Location_Index
        End Get
        Set(ByVal value As String)
            _Customer_Receive_Location_Index = value
        End Set
    End Property
    Private _Customer_Receive_Location_Id As String = ""
    Public Property Customer_Receive_Location_Id() As String
        Get
            Return _Customer_Receive_Location_Id
        End Get
        Set(ByVal value As String)
            _Customer_Receive_Location_Id = value
        End Set
    End Property

    Private _Receive_Location_name As String = ""
    Public Property Receive_Location_Name() As String
        Get
            Return _Receive_Location_name
        End Get
        Set(ByVal value As String)
            _Receive_Location_name = value
        End Set
    End Property

    Private _Customer_Index As String = ""
    ''' <summary>
    ''' Declared without a type, so it takes any value, and the setter converts it to a string when
    ''' storing it.
    ''' </summary>
    Public Property Customer_Index()
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value)
            _Customer_Index = value
        End Set
    End Property


    Private Sub frmShipping_Location_PopUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim clsLa As New W_Language(enmLanguage.Th)
        clsLa.SwitchLanguage(Me, -10)
        clsLa.SW_Language_Column(Me, grdShipping_Location, -10)

        grdShipping_Location.AutoGenerateColumns = False

        ' Index 0 searches by location id; the combo box needs at least one item, or this
        ' assignment throws.
        cboCondition.SelectedIndex = 0

        getShipping_Location()
    End Sub
    Private Sub getShipping_Location()
        Dim dtb As DataTable
        Dim cls As New WMS_STD_Master_Datalayer.ms_Customer_Receive_Location(WMS_STD_Master_Datalayer.ms_Customer_Receive_Location.enuOperation_Type.SEARCH)
        dtb = New DataTable
        ' "1=1" lets every later condition start with AND, whether or not any earlier condition
        ' was added.
        Dim _Where As String = " WHERE 1=1  "
        Try

            ' An empty or all-blank search text adds no text filter, so every location that passes
            ' the customer and status filters is listed.
            If Trim(txtCondition.Text) <> "" Then
                Select Case cboCondition.SelectedIndex
                    Case 0
                        ' Each search matches values that start with the text. Single quotes are
                        ' doubled because the text is concatenated into the WHERE clause.
                        _Where &= " AND  Customer_Receive_Location_Id Like '" & Replace(txtCondition.Text, "'", "''") & "%' "
                    Case 1
                        _Where &= " AND Receive_Location_Name Like '" & Replace(txtCondition.Text, "'", "''") & "%'"
                    Case 2
                        _Where &= "And Address Like '" & Replace(txtCondition.Text, "'", "''") & "%'"
                End Select

            End If

            ' VB string comparison treats Nothing as equal to "", so a customer index of Nothing
            ' also skips the customer filter.
            If _Customer_Index <> "" Then

                _Where = _Where & " AND Customer_Index = '" & Replace(_Customer_Index, "'", "''") & "'"

            End If

            ' Rows with status_id -1 are left out of every search.
            _Where = _Where & " AND status_id  <> -1"

            cls.getPopup_Search(_Where)
            ' AutoGenerateColumns is off, so only the designer's columns appear, filled from
            ' result columns that match their data property names.
            grdShipping_Location.DataSource = cls.DataTable

        Catch ex As Exception
            ' Errors here go back to the caller, unlike the click handlers, which show them in a
            ' message box.
            Throw ex
        Finally
            cls = Nothing
            dtb = Nothing
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        getShipping_Location()
    End Sub
    Private Sub grdShipping_Location_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdShipping_Location.CellDoubleClick
        Try
            ' A double-click on the header row gives RowIndex -1 and leaves the form open.
            If e.RowIndex < 0 Then Exit Sub
            If grdShipping_Location.Rows.Count > 0 Then


                With Me.grdShipping_Location
                    ' A Nothing cell value makes ToString throw; the Catch then shows the message,
                    ' and the form stays open with the earlier values.
                    _Customer_Receive_Location_Index = .Rows(e.RowIndex).Cells("Col_Index").Value.ToString
                    _Customer_Receive_Location_Id = .Rows(e.RowIndex).Cells("Col_CarrieId").Value.ToString
                    _Receive_Location_name = .Rows(e.RowIndex).Cells("Col_CarrieName").Value.ToString
                End With
            End If

            ' Closing ends the modal dialog (Mono's does not end on hiding) while the chosen values
            ' stay readable on the form's properties.
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        Try
            If grdShipping_Location.Rows.Count > 0 Then

                With Me.grdShipping_Location
                    ' If no row is current, CurrentRow is Nothing and this throws, so the error is
                    ' shown and the form stays open.
                    _Customer_Receive_Location_Index = grdShipping_Location.Rows(grdShipping_Location.CurrentRow.Index).Cells("Col_Index").Value.ToString
                    _Customer_Receive_Location_Id = grdShipping_Location.Rows(grdShipping_Location.CurrentRow.Index).Cells("Col_CarrieId").Value.ToString
                    _Receive_Location_Name = grdShipping_Location.Rows(grdShipping_Location.CurrentRow.Index).Cells("Col_CarrieName").Value.ToString
                End With
            End If

            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        ' Only the index is cleared; the id and name keep any earlier values.
        _Customer_Receive_Location_Index = ""
        Me.Close()
    End Sub


    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            Dim f As New frmCustomer_Receive_Location
            ' The new location's form gets this popup's customer index and is opened in add-new
            ' mode.
            f.Customer_Index = _Customer_Index
            f.SaveType = WMS_STD_Master_Datalayer.ms_Customer_Receive_Location.enuOperation_Type.ADDNEW
            f.ShowDialog()
            ' ShowDialog blocks until the edit form closes, so this search reruns with the current
            ' filter after any save.
            getShipping_Location()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
