''' <summary>
''' Report filter on several product types ticked in a grid (frmMainReport control type
''' UCPRODUCTTYPEGRD, parameter PRODUCTTYPEGRD).
''' </summary>
Public Class ucProductTypeGrd
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Public so the hosting form can pass it to SelectchkDrd, which reads whatever DataTable the
    ''' given grid is bound to.
    ''' </summary>
    Public WithEvents grdProductType As New DataGridView

    Public Sub New()
        grdProductType.Dock = DockStyle.Fill
        grdProductType.AllowUserToAddRows = False
        grdProductType.AllowUserToDeleteRows = False
        grdProductType.RowHeadersVisible = False
        Me.Controls.Add(grdProductType)
        Me.Size = New Size(400, 150)
    End Sub

    Private Sub ucProductTypeGrd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Skipped in the designer so that no data-layer call runs there.
            If Me.DesignMode Then Exit Sub
            Dim lnqProduct As New WMS_STD_Master_Datalayer.ms_ProductType(WMS_STD_Master_Datalayer.ms_ProductType.enuOperation_Type.Popup_Search)
            lnqProduct.getProductType("")
            Dim dt As DataTable = lnqProduct.GetDataTable
            ' Adding the column with DefaultValue False also fills it on rows already loaded, so
            ' every product type starts unticked. The check avoids a duplicate-column error if the
            ' table already has the column.
            If dt.Columns.Contains("chkSelect_ProductType") = False Then
                Dim col As New DataColumn("chkSelect_ProductType", GetType(System.Boolean))
                col.DefaultValue = False
                dt.Columns.Add(col)
            End If
            grdProductType.DataSource = dt
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The ProductType_Index of every ticked row, comma separated ("" when none is ticked).
    ''' </summary>
    Public Function SelectchkDrd(ByVal grd As DataGridView) As String
        Dim lst As New List(Of String)
        ' If Load has not yet bound a table, or the grid is bound to something else, TryCast gives
        ' Nothing and the result is an empty string.
        Dim dt As DataTable = TryCast(grd.DataSource, DataTable)
        If dt Is Nothing Then Return ""
        For Each dr As DataRow In dt.Select("chkSelect_ProductType = 1")
            ' Two ticked rows with indexes 3 and 7 give "3,7", in table row order.
            lst.Add(dr("ProductType_Index").ToString)
        Next
        Return String.Join(",", lst.ToArray)
    End Function
End Class
