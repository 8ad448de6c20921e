' Lets a report user pick one supplier as a filter. The popup button opens the supplier dialog
' modally. When the dialog returns a non-empty index, the control replaces the exposed supplier
' object with a fresh report-mode instance filled from the dialog, shows its id and name, and
' ticks the checkbox. Unticking only clears the text boxes and leaves Supplier_Object as it was,
' so callers should check chkSupplier as well.
Imports WMS_STD_Master_Datalayer

Public Class ucSupplier

#Region "Conscrutor"
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
#End Region

#Region "Declare Variable "

    ''' <summary>
    ''' Starts as an empty report-mode supplier, so the property is not Nothing unless a caller
    ''' assigns it.
    ''' </summary>
    Private _Supplier_Object As New ms_Supplier(ms_Supplier.enuOperation_Type.Report)

#End Region

#Region "Object Model"

    Public Property Supplier_Object() As ms_Supplier
        Get
            Return _Supplier_Object
        End Get
        Set(ByVal value As ms_Supplier)
            _Supplier_Object = value
        End Set
    End Property

#End Region

#Region "Raises Event"

    Private Sub btnSupplier_Popup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupplier_Popup.Click
        Try
            Dim FrmSupplierSubWindow As New WMS_STD_Master.frmSupplier_Popup
            FrmSupplierSubWindow.ShowDialog()
            ' An empty index means no supplier was chosen; if the box was ticked, unticking it
            ' fires chkSupplier_CheckedChanged, which clears both text boxes.
            If FrmSupplierSubWindow.Supplier_Index <> "" Then
                chkSupplier.Checked = True
                ' Building a new instance, rather than editing the current one, leaves any object
                ' already read through Supplier_Object with its old values.
                _Supplier_Object = New ms_Supplier(ms_Supplier.enuOperation_Type.Report)
                _Supplier_Object.Supplier_Index = FrmSupplierSubWindow.Supplier_Index
                _Supplier_Object.Supplier_Id = FrmSupplierSubWindow.strSupplier_Id
                _Supplier_Object.Supplier_Name = FrmSupplierSubWindow.SupplierName
                txtSupplier_Id.Text = FrmSupplierSubWindow.strSupplier_Id
                txtSupplier_Name.Text = FrmSupplierSubWindow.SupplierName
            Else
                chkSupplier.Checked = False
            End If

        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub chkSupplier_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSupplier.CheckedChanged
        If Me.chkSupplier.Checked = False Then
            txtSupplier_Id.Clear()
            txtSupplier_Name.Clear()
        End If
    End Sub

#End Region

End Class
