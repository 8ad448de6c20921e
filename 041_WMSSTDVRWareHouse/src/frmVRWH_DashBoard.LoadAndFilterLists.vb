' Prepares the dashboard form when it loads. The Load handler runs a fixed series of setup calls,
' two of which fill the item-status and product-type combo boxes. Each of those lists comes from a
' lookup table, gets a "show all" row with index "-11" added at the top, and starts with that row
' selected. Errors from the fill methods are rethrown to the Load handler, which shows the message
' and skips the remaining steps.
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Master
Imports WMS_STD_Formula

Partial Public Class frmVRWH_DashBoard
    Inherits System.Windows.Forms.Form

    Public WithEvents btnREFRESH As System.Windows.Forms.Button


    ''' <summary>
    ''' Steps run in the order written, and an exception in any step skips all later ones, including
    ''' making the search panel visible.
    ''' </summary>
    Private Sub frmVR_WareHouse_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            lblSeach.Location = New Point(0, 0)

            SetDEFAULT_CUSTOMER_INDEX()
            getItemStatus2()

            getProductType()

            GetOther()

            GetReference()

            LoadSkuImagePath()

            SetImage_Path()

            LoadWarehouse()

            LoadLocationSummary()

            SetChkBox(sender, e)

            pnlSeach.Visible = True

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub getItemStatus2()
        Dim _Class As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.LOAD)

        Dim _DataTable As New DataTable
        Dim row As DataRow

        Try
            _Class.getItemStatus()
            _DataTable = _Class.DataTable

            row = _DataTable.NewRow()
            ' "-11" is the value the combo box reports when the show-all row is chosen.
            row("ItemStatus_Index") = "-11"

            ' Only Thai and English set the label, so any other language leaves this row's display
            ' text unset.
            Select Case W_Module.WV_Language.Current_Language
                Case W_Module.enmLanguage.Thai
                    row("ItemStatus") = "--- เลือกทั้งหมด ---"
                Case W_Module.enmLanguage.English
                    row("ItemStatus") = "--- ShowAll ---"
            End Select

            ' Inserting at position 0 puts the show-all row first, so the SelectedIndex of 0 below
            ' selects it by default.
            _DataTable.Rows.InsertAt(row, 0)


            cboItemStatus.DisplayMember = "ItemStatus"
            cboItemStatus.ValueMember = "ItemStatus_Index"
            cboItemStatus.DataSource = _DataTable
            cboItemStatus.SelectedIndex = 0


        Catch ex As Exception
            Throw ex
        Finally
            ' The combo box still holds the table as its DataSource after these local references
            ' are cleared.
            _Class = Nothing
            _DataTable = Nothing
        End Try
    End Sub

    Private Sub getProductType()
        Dim _Class As New ms_ProductType(ms_ProductType.enuOperation_Type.LOAD)
        Dim _DataTable As New DataTable
        Dim row As DataRow

        Try
            ' This call with two empty strings fills _Class.DataTable, which the next line reads.
            _Class.SearchData_Click("", "")
            _DataTable = _Class.DataTable

            row = _DataTable.NewRow()
            row("ProductType_Index") = "-11"

            Select Case W_Module.WV_Language.Current_Language
                Case W_Module.enmLanguage.Thai
                    row("Description") = "--- เลือกทั้งหมด ---"
                Case W_Module.enmLanguage.English
                    row("Description") = "--- ShowAll ---"
            End Select

            _DataTable.Rows.InsertAt(row, 0)

            cboProductType.DisplayMember = "Description"
            cboProductType.ValueMember = "ProductType_Index"
            cboProductType.DataSource = _DataTable
            ' Position 0 is the show-all row inserted above, so the product-type filter also
            ' starts unfiltered.
            cboProductType.SelectedIndex = 0

        Catch ex As Exception
            Throw ex
        Finally
            _Class = Nothing
            _DataTable = Nothing
        End Try
    End Sub


End Class
