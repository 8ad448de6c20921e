''' <summary>
''' Lists the reference-id rows for a customer and shipping record, and writes every listed row back
''' through the data layer. A caller can preset the four properties before showing the form. On
''' load, a preset shipping index puts the stored id and name in the consignee boxes, and the grid
''' is filled once. The customer and consignee popup buttons replace the stored indexes.
''' getConsignee reads only those indexes on each search, load or reload, so a choice takes effect
''' on the next query. Select inserts all grid rows and then reloads the grid.
''' </summary>
Public Class frmCustomer_Shipping_CusRefId

    ''' <summary>
    ''' Customer filter for getConsignee; btnSearchCustomer replaces it, and clears it to empty when
    ''' that popup returns no customer.
    ''' </summary>
    Private _Customer_Index As String = ""
    Public Property Customer_Index()
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value)
            _Customer_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Shipping filter for getConsignee; when it is non-empty at load, Customer_Shipping_Id and
    ''' Customer_Shipping_Name are shown instead of being looked up.
    ''' </summary>
    Private _Customer_Shipping_Index As String = ""
    Public Property Customer_Shipping_Index()
        Get
            Return _Customer_Shipping_Index
        End Get
        Set(ByVal value)
            _Customer_Shipping_Index = value
        End Set
    End Property

    Private _Customer_Shipping_Id As String = ""
    Public Property Customer_Shipping_Id()
        Get
            Return _Customer_Shipping_Id
        End Get
        Set(ByVal value)
            _Customer_Shipping_Id = value
        End Set
    End Property

    Private _Customer_Shipping_Name As String = ""
    Public Property Customer_Shipping_Name()
        Get
            Return _Customer_Shipping_Name
        End Get
        Set(ByVal value)
            _Customer_Shipping_Name = value
        End Set
    End Property

    Private Sub getConsignee()
        ' Runs the Shipping_Customer query with the two stored indexes and an empty third
        ' argument, then binds the resulting table to the grid. Errors are rethrown, so each
        ' calling handler shows the message.
        Dim oConsignee As New WMS_STD_Master_Datalayer.ms_Customer_Shipping(WMS_STD_Master_Datalayer.ms_Customer_Shipping.enuOperation_Type.Shipping_Customer)

        Dim DT_Customer_Shipping As New DataTable
        Dim Condition As String = ""

        Try

            oConsignee.getCustomer_Shipping_CusRefId(_Customer_Index, _Customer_Shipping_Index, "")

            DT_Customer_Shipping = oConsignee.DataTable

            grdCustomer_Shipping_CusRefId.DataSource = DT_Customer_Shipping

        Catch ex As Exception
            Throw (ex)
        Finally
            ' Drops only the local references; the grid keeps the table as its DataSource.
            oConsignee = Nothing
            DT_Customer_Shipping = Nothing
        End Try
    End Sub
    Private Sub frmSupplier_Popup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim oLanguage As New W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai)
            ' Turned off before the column texts are applied, so the grid shows only its designer
            ' columns and does not add one for every field in the table.
            grdCustomer_Shipping_CusRefId.AutoGenerateColumns = False
            oLanguage.SwitchLanguage(Me, WMS_STD_Formula.W_Module.enmControlLabe.Form)
            oLanguage.SW_Language_Column(Me, grdCustomer_Shipping_CusRefId, WMS_STD_Formula.W_Module.enmControlLabe.Form)

            If _Customer_Shipping_Index <> "" Then
                txtConsignee_Id.Text = _Customer_Shipping_Id
                txtConsignee_Name.Text = _Customer_Shipping_Name
            End If

            ' Runs even when both indexes are empty.
            getConsignee()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            getConsignee()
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
    Private Sub txtCondition_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            ' Enter reruns the same query; what is typed does not change it, since getConsignee
            ' filters only on the stored indexes.
            If e.KeyCode = Keys.Enter Then
                getConsignee()
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        Try
            ' An empty grid returns before a data-layer object is created, so nothing is written.
            If grdCustomer_Shipping_CusRefId.RowCount = 0 Then
                Exit Sub
            End If

            Dim ms As New WMS_STD_Master_Datalayer.ms_Customer_Shipping(WMS_STD_Master_Datalayer.ms_Customer_Shipping.enuOperation_Type.Insert_CustomerShipping_Map_CusRefId)
            Dim row As DataRow

            ' Each row of the bound table is inserted with its own shipping index, customer index
            ' and RefId; the remaining arguments are empty strings and zeros. For example, three
            ' listed rows give three insert calls, then one message and one reload.
            For Each row In CType(grdCustomer_Shipping_CusRefId.DataSource, DataTable).Rows
                ms.InsertCustomer_Shipping_CusRefId(row.Item("Customer_Shipping_Index").ToString(), row.Item("Customer_Index").ToString(), row.Item("RefId").ToString(), "", "", _
                           "", "", "", 0, 0, 0, _
                           0, 0)

            Next

            ' Reached only after every insert succeeds; an exception partway through skips this
            ' message and the reload, and the rows already inserted stay written.
            W_Language.W_MSG_Information_ByIndex(1)

            getConsignee()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSearchCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchCustomer.Click
        Try
            Dim customer_frm As New frmCustmer_Popup
            customer_frm.ShowDialog()

            ' A blank index from the popup clears the stored index and both boxes, so later
            ' searches run with an empty customer filter.
            If customer_frm.Customer_Index <> "" Then
                _Customer_Index = customer_frm.Customer_Index

                txtCustomer_Id.Text = customer_frm.strCustomer_Name_Id
                txtCustomer_Name.Text = customer_frm.customerName
            Else
                _Customer_Index = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If
            customer_frm.Close()
            customer_frm.Dispose()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnConsignee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsignee.Click
        Try
            Dim ConsigneeFrom As New frmConsignee_Popup
            ' Hands the current customer index to the consignee popup; the Consignee_Index it
            ' returns becomes the shipping filter.
            ConsigneeFrom.Customer_Index = _Customer_Index
            ConsigneeFrom.ShowDialog()
            If Not ConsigneeFrom.Consignee_Index = "" Then
                _Customer_Shipping_Index = ConsigneeFrom.Consignee_Index
                txtConsignee_Id.Text = ConsigneeFrom.Consignee_ID
                txtConsignee_Name.Text = ConsigneeFrom.Consignee_Name
            Else
                _Customer_Shipping_Index = ""
                txtConsignee_Id.Text = ""
                txtConsignee_Name.Text = ""
            End If
            ' Closed and disposed here after its values are read, because a form shown with
            ' ShowDialog is not disposed when it closes.
            ConsigneeFrom.Close()
            ConsigneeFrom.Dispose()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
