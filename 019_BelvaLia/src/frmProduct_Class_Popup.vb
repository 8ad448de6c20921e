' Shows a popup list of the product classes that belong to one customer and passes the chosen
' class or classes back to the caller through public properties. The customer index given to the
' constructor drives both the customer header lookup and the SQL filter. On load the form
' translates its captions, fills the customer boxes and runs a search. The list can be narrowed by
' exact id or by part of the description. The select button or a double-click then stores either
' the ticked rows (multi-select) or the current row's values, and closes the form.
Imports BelvaLia_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_Master

Public Class frmProduct_Class_Popup
    Public SaveType As Integer = 0
    Private _Customer_Index As String = ""
    ''' <summary>
    ''' Chooses which return path submit takes: the ticked rows go into dtReturnData, or the current
    ''' row goes into the three single-value fields.
    ''' </summary>
    Private _MultiSelect As Boolean = False
    ''' <summary>
    ''' Filled only by submit in multi-select mode and stays Nothing until then.
    ''' </summary>
    Private _dtReturnData As DataTable
    ''' <summary>
    ''' This field and the two below are set only in single-select mode and stay empty strings if
    ''' the grid has no rows.
    ''' </summary>
    Private _ProductClass_Index As String = ""
    Private _ProductClass_Id As String = ""
    Private _Description As String = ""

#Region "Property"
    ''' <summary>
    ''' Stores the customer index before Load runs, so getCustomer and getSearchGroup both see it.
    ''' </summary>
    Public Sub New(ByVal Customer_Index As String)
        InitializeComponent()
        _Customer_Index = Customer_Index
    End Sub
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property

    Public Property MultiSelect() As Boolean
        Get
            Return _MultiSelect
        End Get
        Set(ByVal value As Boolean)
            _MultiSelect = value
        End Set
    End Property

    Public Property dtReturnData() As DataTable
        Get
            Return _dtReturnData
        End Get
        Set(ByVal value As DataTable)
            _dtReturnData = value
        End Set
    End Property

    Public Property ProductClass_Index() As String
        Get
            Return _ProductClass_Index
        End Get
        Set(ByVal value As String)
            _ProductClass_Index = value
        End Set
    End Property

    Public Property ProductClass_Id() As String
        Get
            Return _ProductClass_Id
        End Get
        Set(ByVal value As String)
            _ProductClass_Id = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            _Description = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' On a match, overwrites _Customer_Index with the stored value and fills the id and name
    ''' boxes. With no match it clears the index, so later searches filter on an empty customer
    ''' index.
    ''' </summary>
    Private Sub getCustomer()
        Dim dt As DataTable
        Dim clsCustomer As New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.SEARCH)
        dt = New DataTable
        Try
            clsCustomer.getPopup_Customer("Customer_Index", _Customer_Index)
            dt = clsCustomer.DataTable
            If dt.Rows.Count > 0 Then
                _Customer_Index = dt.Rows(0)("Customer_Index").ToString()
                txtCustomer_Id.Text = dt.Rows(0)("Customer_Id").ToString()
                txtCustomer_Name.Text = dt.Rows(0)("Customer_Name").ToString()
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
    ''' getCustomer must run before getSearchGroup, because the query filters on _Customer_Index.
    ''' SelectedIndex is set to 0 first so the search defaults to exact-id mode.
    ''' </summary>
    Private Sub frmProduct_Main_Class_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim F_lang As New W_Language(W_Module.enmLanguage.Eng)
            F_lang.SwitchLanguage(Me, -10)
            F_lang.SW_Language_Column(Me, grdProduct_Class, -10)

            ' Keeps the grid to its designer columns, whose names Col_Id, Col_Index and
            ' Col_Description submit reads.
            grdProduct_Class.AutoGenerateColumns = False
            getCustomer()
            cboSearchDocumentType.SelectedIndex = 0
            getSearchGroup()

            grdProduct_Class.Text = Me.Text
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the grid to whatever the popup data layer returns for empty arguments, replacing any
    ''' getSearchGroup result.
    ''' </summary>
    Public Sub ShowProduct_Class()
        Dim clsControl As New ml_Datalayer_Popup
        Try
            clsControl.SearchData_Click("", "")

            grdProduct_Class.DataSource = clsControl.DataTable
        Catch ex As Exception
            Throw ex
        Finally
            clsControl = Nothing
        End Try
    End Sub
    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click
        Try
            getSearchGroup()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the whole query on each call and rebinds the grid to a fresh table, which discards
    ''' any ticks made before.
    ''' </summary>
    Public Sub getSearchGroup()
        Dim dt As DataTable
        Dim clsSQL As SQLCommands
        Dim strSQL As String
        Dim wherestring As String
        Try

            strSQL = ""
            wherestring = ""

            ' The constant chkSelect column gives every row a tick value that submit and
            ' chkSelectAll work on. The aliased Type_* columns and the literal 'ProductClass'
            ' label each row in a common shape.
            strSQL = "  SELECT  0 AS chkSelect,* "
            strSQL += "          ,ms_Product_Class.ProductClass_Index as Type_Index,ms_Product_Class.ProductClass_id as Type_Id   "
            strSQL += "          ,ms_Product_Class.Description as Type_Desc,'ProductClass' as Type   "
            strSQL += " FROM    ms_Product_Class LEFT JOIN ms_customer ON ms_Product_Class.customer_index = ms_customer.customer_index"
            strSQL += " WHERE   ms_Product_Class.status_id <> -1 "
            ' Because this WHERE tests the joined customer column, classes with no matching
            ' customer are dropped despite the LEFT JOIN. Doubling quotes keeps the value inside
            ' the SQL literal.
            strSQL += "         and ms_customer.customer_Index = '" + _Customer_Index.Replace("'", "''") + "' "


            ' A blank key lists all non-deleted classes of the customer. Index 0 needs an exact
            ' id. Index 1 matches a substring, e.g. key "ab" becomes like '%ab%'. Any other index
            ' adds no filter.
            If txtSearchKey.Text.Trim() <> "" Then
                Select Case cboSearchDocumentType.SelectedIndex
                    Case 0
                        wherestring += "  and ProductClass_id = '" + txtSearchKey.Text.Trim.Replace("'", "''") + "' "
                    Case 1
                        wherestring += "  and Description like '%" + txtSearchKey.Text.Trim.Replace("'", "''") + "%' "
                End Select
            End If

            strSQL += wherestring

            clsSQL = New SQLCommands
            clsSQL.SQLComand(strSQL)

            dt = New DataTable
            dt = clsSQL.DataTable

            grdProduct_Class.DataSource = dt

            ' Marks the loaded rows as unchanged.
            dt.AcceptChanges()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmProduct_Main_Class_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btn_select_Click(sender As System.Object, e As System.EventArgs) Handles btn_select.Click
        Try
            submit()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Closes the form in both modes, even when nothing is chosen, so the caller must check the
    ''' returned values after the form closes.
    ''' </summary>
    Private Sub submit()
        Dim rs As DataRow()
        Dim dr As DataRow
        Try
            If _MultiSelect Then
                CType(grdProduct_Class.DataSource, DataTable).AcceptChanges()
                _dtReturnData = New DataTable
                ' Clone copies only the schema, so each ticked row's ItemArray fits column for
                ' column.
                _dtReturnData = CType(grdProduct_Class.DataSource, DataTable).Clone()

                ' chkSelect comes back from SQL as a number, so ticked rows hold 1.
                rs = CType(grdProduct_Class.DataSource, DataTable).Select("chkSelect=1")
                For Each dr In rs
                    _dtReturnData.Rows.Add(dr.ItemArray)
                Next
            Else
                ' Guards CurrentRow on an empty grid. Otherwise the highlighted row's cells are
                ' read by designer column name.
                If grdProduct_Class.Rows.Count > 0 Then
                    _Description = Convert.ToString(grdProduct_Class.CurrentRow.Cells("Col_Description").Value)
                    _ProductClass_Id = Convert.ToString(grdProduct_Class.CurrentRow.Cells("Col_Id").Value)
                    _ProductClass_Index = Convert.ToString(grdProduct_Class.CurrentRow.Cells("Col_Index").Value)
                End If

            End If
            Me.Close()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Sets every row's tick to match the checkbox. The Boolean is stored into the numeric
    ''' chkSelect column, so it becomes 1 or 0, which is what submit's filter compares.
    ''' </summary>
    Private Sub chkSelectAll_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        Try
            CType(grdProduct_Class.DataSource, DataTable).AcceptChanges()
            For Each dr As DataRow In CType(grdProduct_Class.DataSource, DataTable).Rows
                dr("chkSelect") = chkSelectAll.Checked
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same path as the select button. In multi-select mode it returns the ticked rows, not the row
    ''' that was double-clicked.
    ''' </summary>
    Private Sub grdProduct_Class_CellContentDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdProduct_Class.CellContentDoubleClick
        Try
            submit()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
