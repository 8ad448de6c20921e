''' <summary>
''' Add / edit dialog of a product (ms_SKU) with its customer, its base unit (Package_Index), its product group, barcode and its
''' units with their ratio to the base unit (ms_SKURatio, the base unit itself ratio 1); the item
''' package (Item_Package_index) is chosen in frmItem_Package_PopUp. SaveType 1 edits the product of Sku_Index.
''' </summary>
Public Class frmProductSKU_Des
    Inherits frmEdit_Base

    ''' <summary>
    ''' Offers units that are not soft-deleted and are not item packages. A unit saved through
    ''' frmPackage with isItem_Package 1 is therefore never offered as a base or extra unit.
    ''' </summary>
    Private Const UNIT_SQL As String = "SELECT Package_Index, Description FROM ms_Package WHERE ISNULL(status_id, 0) <> -1 AND ISNULL(isItem_Package, 0) = 0 ORDER BY Description"
    Private Const UNITS_SQL As String = "SELECT R.SKURatio_Index, R.Package_Index, P.Description, R.Ratio FROM ms_SKURatio R INNER JOIN ms_Package P ON R.Package_Index = P.Package_Index " & _
                                        "WHERE R.Sku_Index = @Sku_Index AND R.status_id <> -1 ORDER BY R.Ratio"
    Friend WithEvents grdUnit As New DataGridView
    Friend WithEvents cboUnit As New ComboBox
    Friend WithEvents txtRatio As New TextBox
    Friend WithEvents btnAddUnit As New Button
    Friend WithEvents btnDelUnit As New Button
    Friend WithEvents btnItemPackage As New Button
    Friend WithEvents lblItemPackage As New Label
    ''' <summary>
    ''' In-memory copy of the product's units. Additions and ratio changes stay here until
    ''' SaveRecord writes them.
    ''' </summary>
    Private _dtUnit As DataTable
    ''' <summary>
    ''' Holds the SKURatio_Index of each saved unit removed from the grid; SaveRecord deletes them
    ''' on the next save.
    ''' </summary>
    Private ReadOnly _Removed As New List(Of String)

    Public Sub New()
        MyBase.New("สินค้า", "ms_SKU", "Sku_Index", "Sku_Id", "รหัสสินค้า", "Str1", "ชื่อสินค้า", "Str2", "ชื่อสินค้า (อังกฤษ)", "Customer_Index", "ลูกค้า", "Package_Index", "หน่วยหลัก", "Product_Index", "กลุ่มสินค้า", "Barcode1", "บาร์โค้ด")
        UseList("Customer_Index", "SELECT Customer_Index, Customer_Name FROM ms_Customer WHERE ISNULL(status_id, 0) <> -1 ORDER BY Customer_Id")
        UseList("Product_Index", "SELECT Product_Index, Product_Name_th FROM ms_Product WHERE ISNULL(status_id, 0) <> -1 ORDER BY Product_Id")
        UseList("Package_Index", UNIT_SQL)
        ' The new controls start just above where the base placed Save. Save, Exit and the client
        ' size then move below them, 190 and 232 pixels past that start.
        Dim y As Integer = btnSave.Top - 8
        btnItemPackage.SetBounds(12, y, 130, 24) : btnItemPackage.Text = "หน่วยบรรจุ..." : btnItemPackage.Name = "btnItemPackage"
        lblItemPackage.SetBounds(150, y + 4, 260, 20) : lblItemPackage.Name = "lblItemPackage"
        cboUnit.SetBounds(12, y + 32, 150, 24) : cboUnit.Name = "cboUnit" : cboUnit.DropDownStyle = ComboBoxStyle.DropDownList
        txtRatio.SetBounds(168, y + 32, 70, 24) : txtRatio.Name = "txtRatio"
        btnAddUnit.SetBounds(244, y + 31, 80, 26) : btnAddUnit.Text = "เพิ่มหน่วย" : btnAddUnit.Name = "btnAddUnit"
        btnDelUnit.SetBounds(330, y + 31, 80, 26) : btnDelUnit.Text = "ลบหน่วย" : btnDelUnit.Name = "btnDelUnit"
        grdUnit.SetBounds(12, y + 62, 398, 120) : grdUnit.Name = "grdUnit"
        grdUnit.ReadOnly = True : grdUnit.AllowUserToAddRows = False : grdUnit.RowHeadersVisible = False
        grdUnit.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.Controls.AddRange(New Control() {btnItemPackage, lblItemPackage, cboUnit, txtRatio, btnAddUnit, btnDelUnit, grdUnit})
        btnSave.Top = y + 190 : btnExit.Top = y + 190
        Me.ClientSize = New Size(430, y + 232)
    End Sub

    Public Property Sku_Index() As String
        Get
            Return RecordIndex
        End Get
        Set(ByVal value As String)
            RecordIndex = value
        End Set
    End Property

    Private Function Query(ByVal pSQL As String) As DataTable
        Dim objDB As New DBType_SQLServer
        objDB.SQLServerCommand.Parameters.Clear()
        objDB.SQLServerCommand.Parameters.AddWithValue("@Sku_Index", RecordIndex)
        objDB.SetSQLString = pSQL
        objDB.EXEC_DataAdapter()
        Return objDB.GetDataTable
    End Function

    Private Sub frmProductSKU_Des_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            cboUnit.DisplayMember = "Description"
            cboUnit.ValueMember = "Package_Index"
            ' DisplayMember and ValueMember are set before DataSource, so the combo binds straight
            ' to the named columns.
            cboUnit.DataSource = Query(UNIT_SQL)
            _dtUnit = Query(UNITS_SQL)
            grdUnit.DataSource = _dtUnit
            Dim dt As DataTable = Query("SELECT P.Package_Index, P.Description FROM ms_SKU S INNER JOIN ms_Package P ON S.Item_Package_index = P.Package_Index WHERE S.Sku_Index = @Sku_Index")
            ' Without an item package the label keeps its empty text.
            If dt.Rows.Count > 0 Then lblItemPackage.Text = dt.Rows(0)("Description").ToString
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub grdUnit_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles grdUnit.DataBindingComplete
        ' Hides the key columns on every rebind, since DataSource is replaced after each save.
        For Each col As String In New String() {"SKURatio_Index", "Package_Index"}
            If grdUnit.Columns.Contains(col) Then grdUnit.Columns(col).Visible = False
        Next
    End Sub

    ''' <summary>Adds the chosen unit with the typed ratio, or sets the ratio of a unit already listed.</summary>
    Private Sub btnAddUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddUnit.Click
        ' Needs a chosen unit and a ratio that is numeric and above zero. For example, "0" and
        ' "abc" are both refused with a message.
        If cboUnit.SelectedIndex < 0 OrElse Not IsNumeric(txtRatio.Text) OrElse Val(txtRatio.Text) <= 0 Then
            W_Language.W_MSG_Information_ByIndex(300011)
            Exit Sub
        End If
        ' Quotes in the key are doubled for the DataTable filter. A unit already listed is changed
        ' in place, so each unit appears at most once.
        Dim rows As DataRow() = _dtUnit.Select("Package_Index = '" & cboUnit.SelectedValue.ToString.Replace("'", "''") & "'")
        Dim r As DataRow = If(rows.Length > 0, rows(0), _dtUnit.NewRow)
        r("Package_Index") = cboUnit.SelectedValue
        r("Description") = cboUnit.Text
        r("Ratio") = Val(txtRatio.Text)
        ' Only a new row is added. Its empty SKURatio_Index marks it for ADDNEW when saved.
        If rows.Length = 0 Then _dtUnit.Rows.Add(r)
    End Sub

    Private Sub btnDelUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelUnit.Click
        If grdUnit.CurrentRow Is Nothing Then Exit Sub
        ' Only rows already in the database carry an SKURatio_Index and need a delete. Unsaved
        ' rows simply leave the table.
        Dim r As DataRow = CType(grdUnit.CurrentRow.DataBoundItem, DataRowView).Row
        If r("SKURatio_Index").ToString <> "" Then _Removed.Add(r("SKURatio_Index").ToString)
        _dtUnit.Rows.Remove(r)
    End Sub

    ''' <summary>The item's own package, chosen (or added) in frmItem_Package_PopUp; a new product is saved first so the package can name it.</summary>
    Private Sub btnItemPackage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemPackage.Click
        Try
            ' A new product is saved first so its RecordIndex can be handed to the package popup.
            ' If that save fails, nothing opens.
            If SaveType = 0 AndAlso Not SaveRecord() Then Exit Sub
            Dim frm As New frmItem_Package_PopUp
            frm.Sku_Index = RecordIndex
            frm.isItem_Package = 1
            frm.ShowDialog()
            ' An empty Package_Index means the popup was left without a choice, and the current
            ' item package stays. A chosen index goes into FixedValues, so the next save of the
            ' product writes it.
            If frm.Package_Index <> "" Then
                FixedValues("Item_Package_index") = frm.Package_Index
                lblItemPackage.Text = frm.Description
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>Saves the product, then its units: the base unit ratio 1, the listed ones with their ratio.</summary>
    Public Overrides Function SaveRecord() As Boolean
        ' Single-line If: both zeros are set only when adding.
        If SaveType = 0 Then FixedValues("Unit_Volume") = 0 : FixedValues("Price1") = 0
        If Not MyBase.SaveRecord() Then Return False
        ' If the grid lacks the base unit chosen in the Package_Index field, it is added as (no
        ' index, unit, empty description, ratio 1). A base unit already listed keeps its typed
        ' ratio.
        Dim strBase As String = Field("Package_Index").Text
        If strBase <> "" AndAlso _dtUnit.Select("Package_Index = '" & strBase.Replace("'", "''") & "'").Length = 0 Then
            _dtUnit.Rows.Add(Nothing, strBase, "", 1)
        End If
        ' Deletions run before the inserts and updates. The list is then cleared so a later save
        ' does not repeat them.
        For Each strIndex As String In _Removed
            Dim objDel As New WMS_STD_Master_Datalayer.ms_SKURatio(WMS_STD_Master_Datalayer.ms_SKURatio.enuOperation_Type.DELETE)
            objDel.Delete_Master(strIndex)
        Next
        _Removed.Clear()
        For Each r As DataRow In _dtUnit.Rows
            ' Rows without an SKURatio_Index are inserted and the rest updated, each under the
            ' product's RecordIndex.
            Dim isNew As Boolean = r("SKURatio_Index").ToString = ""
            Dim objRatio As New WMS_STD_Master_Datalayer.ms_SKURatio(If(isNew, WMS_STD_Master_Datalayer.ms_SKURatio.enuOperation_Type.ADDNEW, WMS_STD_Master_Datalayer.ms_SKURatio.enuOperation_Type.UPDATE))
            objRatio.SaveData(r("SKURatio_Index").ToString, RecordIndex, r("Package_Index").ToString, r("Ratio").ToString)
        Next
        ' Reloading gives newly inserted rows their SKURatio_Index; without it, a second save
        ' would insert them again.
        _dtUnit = Query(UNITS_SQL)
        grdUnit.DataSource = _dtUnit
        Return True
    End Function
End Class
