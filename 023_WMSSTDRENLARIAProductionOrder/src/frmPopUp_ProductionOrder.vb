' A popup that lets the user search production orders and pick one; the chosen row's values come
' back to the caller through the form's properties. On load it fills the document-type combo and
' runs a first search. The search button builds a filter string from the search box, combo, date
' range and remain check box, and LoadProductionLine binds the rows it returns to the grid.
' Choosing a row with the select button or a double-click copies its cells into the private fields
' and closes the form, so the caller should read the properties only after the form has closed.
Imports WMS_STD_Master

Public Class frmPopUp_ProductionOrder


    ''' <summary>
    ''' Backing fields for the public properties. btnSelect_Click fills the fields for the chosen
    ''' row; the rest (such as Plot, Qty, ExpD/ExpM/ExpY, Min/Max_Recive_Qty, Str2, ERP_To) are
    ''' never written here, so they keep whatever the caller set.
    ''' </summary>
    Private _ProductionLine_Index As String
    Private _DocumentPlan_Index As String
    Private _DocumentPlan_No As String
    Private _Sku_Index As String
    Private _Sku_Id As String
    Private _Customer_Index As String
    ''' <summary>
    ''' Plot and Ref_DocumentType_Index start as an empty string; every other String field starts as
    ''' Nothing until it is set.
    ''' </summary>
    Private _Plot As String = ""
    Private _DocumentPlan_Date As String
    Private _Expected_Delivery_Date As String
    Private _Total_Qty As Double
    Private _Qty As Double
    Private _Qty_Per_Pallet As Double
    Private _Received_Qty As Double
    Private _DocumentType_Index As String
    Private _Sku_NameTH As String
    Private _Sku_NameEN As String
    Private _Package_Name As String

    Private _Package_Index As String
    Private _ExpD As Integer
    Private _ExpM As Integer
    Private _ExpY As Integer

    Private _DocumentPlanItem_Index As String
    Private _Remain_Qty As Double
    Private _Min_Recive_Qty As Double
    Private _Max_Recive_Qty As Double
    Private _Ref_DocumentType_Index As String = ""

    Private _Str2 As String

    Private _ERP_To As String

    Private _Shift_Index As String
    Private _Machinery_Index As String
    Private _Plant_Index As String

    Public Property ProductionLine_Index() As String
        Get
            Return _ProductionLine_Index
        End Get
        Set(ByVal value As String)
            _ProductionLine_Index = value
        End Set
    End Property
    Public Property DocumentPlan_Index() As String
        Get
            Return _DocumentPlan_Index
        End Get
        Set(ByVal value As String)
            _DocumentPlan_Index = value
        End Set
    End Property
    Public Property DocumentPlan_No() As String
        Get
            Return _DocumentPlan_No
        End Get
        Set(ByVal value As String)
            _DocumentPlan_No = value
        End Set
    End Property
    Public Property Sku_Index() As String
        Get
            Return _Sku_Index
        End Get
        Set(ByVal value As String)
            _Sku_Index = value
        End Set
    End Property
    Public Property Sku_Id() As String
        Get
            Return _Sku_Id
        End Get
        Set(ByVal value As String)
            _Sku_Id = value
        End Set
    End Property
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property
    Public Property Plot() As String
        Get
            Return _Plot
        End Get
        Set(ByVal value As String)
            _Plot = value
        End Set
    End Property
    Public Property DocumentPlan_Date() As String
        Get
            Return _DocumentPlan_Date
        End Get
        Set(ByVal value As String)
            _DocumentPlan_Date = value
        End Set
    End Property
    Public Property Expected_Delivery_Date() As String
        Get
            Return _Expected_Delivery_Date
        End Get
        Set(ByVal value As String)
            _Expected_Delivery_Date = value
        End Set
    End Property
    Public Property Total_Qty() As Double
        Get
            Return _Total_Qty
        End Get
        Set(ByVal value As Double)
            _Total_Qty = value
        End Set
    End Property
    Public Property Qty() As Double
        Get
            Return _Qty
        End Get
        Set(ByVal value As Double)
            _Qty = value
        End Set
    End Property
    Public Property Qty_Per_Pallet() As Double
        Get
            Return _Qty_Per_Pallet
        End Get
        Set(ByVal value As Double)
            _Qty_Per_Pallet = value
        End Set
    End Property
    Public Property Received_Qty() As Double
        Get
            Return _Received_Qty
        End Get
        Set(ByVal value As Double)
            _Received_Qty = value
        End Set
    End Property
    Public Property DocumentType_Index() As String
        Get
            Return _DocumentType_Index
        End Get
        Set(ByVal value As String)
            _DocumentType_Index = value
        End Set
    End Property
    Public Property Sku_NameTH() As String
        Get
            Return _Sku_NameTH
        End Get
        Set(ByVal value As String)
            _Sku_NameTH = value
        End Set
    End Property
    Public Property Sku_NameEN() As String
        Get
            Return _Sku_NameEN
        End Get
        Set(ByVal value As String)
            _Sku_NameEN = value
        End Set
    End Property
    Public Property Package_Name() As String
        Get
            Return _Package_Name
        End Get
        Set(ByVal value As String)
            _Package_Name = value
        End Set
    End Property
    Public Property Package_Index() As String
        Get
            Return _Package_Index
        End Get
        Set(ByVal value As String)
            _Package_Index = value
        End Set
    End Property

    Public Property ExpD() As Integer
        Get
            Return _ExpD
        End Get
        Set(ByVal value As Integer)
            _ExpD = value
        End Set
    End Property
    Public Property ExpM() As Integer
        Get
            Return _ExpM
        End Get
        Set(ByVal value As Integer)
            _ExpM = value
        End Set
    End Property
    Public Property ExpY() As Integer
        Get
            Return _ExpY
        End Get
        Set(ByVal value As Integer)
            _ExpY = value
        End Set
    End Property

    Public Property DocumentPlanItem_Index() As String
        Get
            Return _DocumentPlanItem_Index
        End Get
        Set(ByVal value As String)
            _DocumentPlanItem_Index = value
        End Set
    End Property
    Public Property Remain_Qty() As Double
        Get
            Return _Remain_Qty
        End Get
        Set(ByVal value As Double)
            _Remain_Qty = value
        End Set
    End Property
    Public Property Min_Recive_Qty() As Double
        Get
            Return _Min_Recive_Qty
        End Get
        Set(ByVal value As Double)
            _Min_Recive_Qty = value
        End Set
    End Property
    Public Property Max_Recive_Qty() As Double
        Get
            Return _Max_Recive_Qty
        End Get
        Set(ByVal value As Double)
            _Max_Recive_Qty = value
        End Set
    End Property
    Public Property Ref_DocumentType_Index() As String
        Get
            Return _Ref_DocumentType_Index
        End Get
        Set(ByVal value As String)
            _Ref_DocumentType_Index = value
        End Set
    End Property
    Public Property Str2() As String
        Get
            Return _Str2
        End Get
        Set(ByVal value As String)
            _Str2 = value
        End Set
    End Property
    Public Property ERP_To() As String
        Get
            Return _ERP_To
        End Get
        Set(ByVal value As String)
            _ERP_To = value
        End Set
    End Property
    Public Property Shift_Index() As String
        Get
            Return _Shift_Index
        End Get
        Set(ByVal value As String)
            _Shift_Index = value
        End Set
    End Property
    Public Property Machinery_Index() As String
        Get
            Return _Machinery_Index
        End Get
        Set(ByVal value As String)
            _Machinery_Index = value
        End Set
    End Property
    Public Property Plant_Index() As String
        Get
            Return _Plant_Index
        End Get
        Set(ByVal value As String)
            _Plant_Index = value
        End Set
    End Property
    ''' <summary>
    ''' Load order matters: the grid and search defaults must be set and the document-type combo
    ''' filled before the first search, because btnSearch_Click reads cboDocumentType.SelectedValue
    ''' and cboSearchCriteria.SelectedIndex.
    ''' </summary>
    Private Sub frmProductionOrder_Garrato_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Turned off so the grid shows only its designer columns; btnSelect_Click reads cells
            ' by those column names, so each must exist and be bound to its data field.
            grdProductionOrder.AutoGenerateColumns = False
            ' Needs at least one item in the combo, or this throws and the catch shows the error,
            ' which also skips the first search below.
            cboSearchCriteria.SelectedIndex = 0
            getcboDocumentType(202)
            ' Calling the handler directly fills the grid with the default filters before the user
            ' does anything.
            btnSearch_Click(sender, e)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Asks the document-type data layer for the types of the given process and binds them to the
    ''' combo, showing Description and returning DocumentType_Index as the value.
    ''' </summary>
    Public Sub getcboDocumentType(ByVal Process_Id As Integer)

        Dim ms_DocumentType As New WMS_STD_Master_Datalayer.ms_DocumentType(WMS_STD_Master_Datalayer.ms_DocumentType.enuOperation_Type.DropDownList_Master_Table)
        Dim dt As New DataTable
        Try
            ms_DocumentType.getDocumentType(Process_Id)

            dt = ms_DocumentType.DataTable

            With cboDocumentType
                .DisplayMember = "Description"
                .ValueMember = "DocumentType_Index"
                .DataSource = dt
            End With

            ' If the query returns no rows this line throws and the error is shown; SelectedValue
            ' then stays Nothing, and the search filters on DocumentType_Index = ''.
            cboDocumentType.SelectedIndex = 0

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' strwhere is the set of " AND ..." conditions built by btnSearch_Click, passed unchanged to
    ''' the data layer. Binding the returned table replaces the grid rows; if the call throws, the
    ''' grid keeps its previous rows.
    ''' </summary>
    Public Sub LoadProductionLine(ByVal strwhere As String)

        Dim PackingTransaction As New WMS_STD_RENLARIA_ProductionOrder_Datalayer.ProductionOrderTransaction_TAG(WMS_STD_RENLARIA_ProductionOrder_Datalayer.ProductionOrderTransaction_TAG.enuOperation_Type.ProductionOrderTransaction_TAG_Search)
        Dim dt As New DataTable

        Try
            dt = PackingTransaction.getProductionOrder_Popup(strwhere)

            grdProductionOrder.DataSource = dt

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Copies the current row into the fields the caller reads, then closes. With no current row,
    ''' or a DBNull in a CDbl or CStr cell, an exception stops the copy part way: the fields set
    ''' before it keep the new values, the form stays open and the error is shown. Cells read with
    ''' .ToString turn DBNull into an empty string instead.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSelect.Click
        Try
            _DocumentPlan_No = grdProductionOrder.CurrentRow.Cells.Item("colPack_No").Value.ToString
            _DocumentPlan_Date = grdProductionOrder.CurrentRow.Cells.Item("colDate").Value.ToString
            _DocumentPlan_Index = grdProductionOrder.CurrentRow.Cells.Item("colIndex").Value.ToString
            _Sku_Index = grdProductionOrder.CurrentRow.Cells.Item("col_Sku_Index").Value.ToString
            _Sku_Id = grdProductionOrder.CurrentRow.Cells.Item("colSku_Id").Value.ToString
            _Total_Qty = CDbl(grdProductionOrder.CurrentRow.Cells.Item("colCountProduct").Value)
            _DocumentType_Index = grdProductionOrder.CurrentRow.Cells.Item("Col_Doctype").Value.ToString
            _Received_Qty = CDbl(grdProductionOrder.CurrentRow.Cells.Item("col_Received_Qty").Value)
            _Sku_NameEN = grdProductionOrder.CurrentRow.Cells.Item("Col_Product_Name_en").Value.ToString
            _Sku_NameTH = grdProductionOrder.CurrentRow.Cells.Item("Col_Product_Name_th").Value.ToString
            _Package_Index = grdProductionOrder.CurrentRow.Cells.Item("Col_Package_index").Value.ToString
            _Package_Name = grdProductionOrder.CurrentRow.Cells.Item("col_PackageDesc").Value.ToString
            _Qty_Per_Pallet = CDbl(grdProductionOrder.CurrentRow.Cells.Item("Col_Qty_Per_Pallet").Value)
            _Plant_Index = CStr(grdProductionOrder.CurrentRow.Cells.Item("Col_Plant_Index").Value)
            _Machinery_Index = CStr(grdProductionOrder.CurrentRow.Cells.Item("Col_Machinery_Index").Value)
            _Shift_Index = CStr(grdProductionOrder.CurrentRow.Cells.Item("Col_Shift_Index").Value)
            ' Goes through the property setter, not the field, but the effect is the same.
            ProductionLine_Index = CStr(grdProductionOrder.CurrentRow.Cells("col_ProductionLine_Index").Value)
            _Remain_Qty = CDbl(grdProductionOrder.CurrentRow.Cells.Item("col_Remain_Qty").Value)
            _Customer_Index = grdProductionOrder.CurrentRow.Cells.Item("Col_Customer_index").Value.ToString
            ' Closing is the last step, so the caller sees a closed form only after every field
            ' has been copied.
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Closes without touching any field, so the caller still sees the values the properties held
    ''' before the popup opened.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub grdProductionOrder_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Call btnSelect_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Builds the filter as a string of " AND ..." pieces, a continuation rather than a full WHERE
    ''' clause, and passes it to LoadProductionLine. Single quotes in the search text are doubled so
    ''' they stay inside the SQL literal; for example O'1 becomes 'O''1'.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim strKey As String = ""
        Try
            If Trim(txtSearchKey.Text) <> "" Then
                ' Index 0 needs an exact order number, 1 a Sku_Id that starts with the text, and 2
                ' a str2 that contains it. Any other index adds no text condition.
                Select Case cboSearchCriteria.SelectedIndex
                    Case 0
                        'เลขที่'ProductionOrder'.
                        strKey = " AND ProductionOrder_No ='" & txtSearchKey.Text.Trim.Replace("'", "''") & "' "
                    Case 1
                        strKey = " AND Sku_Id Like '" & txtSearchKey.Text.Trim.Replace("'", "''") & "%' "
                    Case 2
                        strKey = " AND str2 Like '%" & txtSearchKey.Text.Trim.Replace("'", "''") & "%' "
                End Select
            End If

            ' Added on every search, even with an empty search box, so results always come from
            ' the selected document type only.
            strKey &= " AND DocumentType_Index = '" & cboDocumentType.SelectedValue & "'"
            Dim DateFrom As String = ""
            Dim DateTo As String = ""

            ' Both pickers are formatted to dates only. The range below then runs from the start
            ' of the first day to 23:59:59 on the last day, so rows on the end date are included;
            ' if the start date is after the end date, no row can match.
            DateFrom = DateTimePicker1.Value.ToString("yyyy-MM-dd")
            DateTo = DateTimePicker2.Value.ToString("yyyy-MM-dd")
            If (chkDate.Checked = True) Then
                strKey &= " AND ProductionOrder_date between '" & DateFrom & " 00:00:00' and '" & DateTo & " 23:59:59'"
            End If

            ' When checked, only orders with Remain_Qty above zero are listed.
            If (chkRemain.Checked = True) Then
                strKey &= " AND Remain_Qty > 0 "
            End If

            LoadProductionLine(strKey)

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the search box runs the same search as the button.
    ''' </summary>
    Private Sub txtSearchKey_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchKey.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call btnSearch_Click(sender, e)
        End If
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' This handler is the one wired to the grid's double-click; it reuses the select logic with
    ''' the cell event arguments as e.
    ''' </summary>
    Private Sub grdProductionOrder_CellDoubleClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdProductionOrder.CellDoubleClick
        Try
            Call btnSelect_Click(sender, e)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
