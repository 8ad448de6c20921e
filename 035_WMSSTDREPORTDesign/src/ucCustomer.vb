''' <summary>
''' Lets a report screen pick one customer from the master-data customer popup and exposes that
''' choice as Customer_Object. The popup button opens the dialog modally. A returned index rebuilds
''' the object and fills the ID and name boxes. No selection unchecks the box, and unchecking blanks
''' both text boxes.
''' </summary>
Public Class ucCustomer
    'StoreProc name
    Private _StoreProc_Parameter_Name As String = ""
    ''' <summary>
    ''' Nothing in this control reads either parameter-name property, so their meaning comes
    ''' entirely from the code that sets them.
    ''' </summary>
    Public Property StoreProc_Parameter_Name() As String
        Get
            Return _StoreProc_Parameter_Name
        End Get
        Set(ByVal value As String)
            _StoreProc_Parameter_Name = value
        End Set
    End Property

    'Report name
    Private _Report_Parameter_Name As String = ""
    Public Property Report_Parameter_Name() As String
        Get
            Return _Report_Parameter_Name
        End Get
        Set(ByVal value As String)
            _Report_Parameter_Name = value
        End Set
    End Property

    'Customer Object
    Private _Customer_Object As New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.NULL)
    Public Property Customer_Object() As WMS_STD_Master_Datalayer.ms_Customer
        Get
            Return _Customer_Object
        End Get
        Set(ByVal value As WMS_STD_Master_Datalayer.ms_Customer)
            _Customer_Object = value
        End Set
    End Property

    Private Sub btnCustomer_Popup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomer_Popup.Click
        Try
            Dim frm As New WMS_STD_Master.frmCustmer_Popup
            frm.ShowDialog()
            ' An empty Customer_Index means the dialog closed without a choice.
            If frm.Customer_Index <> "" Then
                chkCustomer.Checked = True
                ' A new object replaces the old one rather than editing it, so a reference a
                ' caller took earlier still holds the earlier customer.
                _Customer_Object = New WMS_STD_Master_Datalayer.ms_Customer(WMS_STD_Master_Datalayer.ms_Customer.enuOperation_Type.NULL)
                _Customer_Object.Customer_Index = frm.Customer_Index
                _Customer_Object.Customer_Id = frm.strCustomer_Name_Id
                _Customer_Object.Customer_Name = frm.customerName
                txtCustomer_Id.Text = frm.strCustomer_Name_Id
                txtCustomer_Name.Text = frm.customerName

            Else
                ' If the box was checked, this raises CheckedChanged, which clears both text
                ' boxes.
                chkCustomer.Checked = False
            End If
            frm.Dispose()
        Catch ex As Exception
            WMS_STD_Master.W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub chkCustomer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCustomer.CheckedChanged
        If chkCustomer.Checked = False Then
            txtCustomer_Id.Text = ""
            txtCustomer_Name.Text = ""
        End If
    End Sub

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
End Class
