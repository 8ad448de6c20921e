' Runs the add-or-edit window for one customer record. Code that sets up the form must first set
' SaveType and Customer_Index, then show it. On load the form switches its text to the current
' language, keeps both grids to their designer columns, runs the list-filling and feature-toggle
' calls, and then branches on SaveType. In Insert mode the shipping buttons stay locked. In Update
' mode they are unlocked, the customer ID box is frozen, and the customer and its two sub lists
' are loaded. All of this happens inside one Try block.
Imports System.Security.Cryptography
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCustomer_Des
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent has to run before anything else touches the controls, because the Load
    ''' handler and every Handles clause rely on the controls it creates.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True, meaning an explicit Dispose or
        ' Close. The finalizer path skips them. The base Dispose runs in both cases.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets the Handles clauses in this class bind to these controls once
    ''' InitializeComponent assigns them.
    ''' </summary>
    Friend WithEvents btnUpdate_CustomerShipping As System.Windows.Forms.Button
    Friend WithEvents btnAdd_CustomerShipping As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtProvince As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents cboCountry As System.Windows.Forms.ComboBox
    Friend WithEvents lblCountry As System.Windows.Forms.Label
    Friend WithEvents cboCity As System.Windows.Forms.ComboBox
    Friend WithEvents cboProvince As System.Windows.Forms.ComboBox
    Friend WithEvents txtZipcode As System.Windows.Forms.TextBox
    Friend WithEvents lblZipcode As System.Windows.Forms.Label
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents lblProvince As System.Windows.Forms.Label
    Friend WithEvents ColumnCustomerID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnAddress As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnThaidefinition As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCountry As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnTel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnMobileTel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCustomerID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Title As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Str6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColAddress As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColThaidefinition As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_CusShip_Country As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMobileTel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tabUserOnline As System.Windows.Forms.TabPage
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents grbUser As System.Windows.Forms.GroupBox
    Friend WithEvents txtPasswd As System.Windows.Forms.TextBox
    Friend WithEvents lblPasswd As System.Windows.Forms.Label
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents txtPasswdConfirm As System.Windows.Forms.TextBox
    Friend WithEvents lblPasswordConfirm As System.Windows.Forms.Label
    Friend WithEvents btnResetPassword As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkStatus As System.Windows.Forms.CheckBox
    Friend WithEvents tabCustomer_Receive_Location As System.Windows.Forms.TabPage

    ''' <summary>
    ''' Defaults to 0, which equals enuSaveType.Insert, so a form shown without setting SaveType
    ''' behaves as a new-customer entry.
    ''' </summary>
    Dim _SaveType As Integer = 0
    Dim ClMsg As New System.Windows.Forms.Message
    ''' <summary>
    ''' The customer key is stored exactly as given and is Nothing until the Customer_Index setter
    ''' runs. No check is made on it here.
    ''' </summary>
    Dim _Customer_Index As String
    Dim _CustomerID As String
    Dim _CustomerName As String

    Dim EncStringBytes As Byte()
    Dim Encoder As New System.Text.UTF8Encoding
    Dim MD5Hasher As New System.Security.Cryptography.MD5CryptoServiceProvider

    ''' <summary>
    ''' All three toggles start True before Load reaches the USE_CUSTOMER_ calls.
    ''' </summary>
    Private _USE_CUSTOMER_RECEIVE_LOCATION As Boolean = True
    Private _USE_CUSTOMER_CUSTOMERSHIPPING As Boolean = True
    Private _USE_CUSTOMER_USERPASSWORD As Boolean = True

    ''' <summary>
    ''' These values match the plain Integer held in _SaveType. The Select Case in Load compares
    ''' that Integer against these members, so setting SaveType to 1 takes the Update branch.
    ''' </summary>
    Public Enum enuSaveType
        Insert = 0
        Update = 1
    End Enum

    ''' <summary>
    ''' 0 adds a new customer, 1 edits the one named by Customer_Index.
    ''' </summary>
    Public Property SaveType() As Integer
        Get
            Return _SaveType
        End Get
        Set(ByVal value As Integer)
            _SaveType = value
        End Set
    End Property

    ''' <summary>
    ''' No validation or trimming happens on this value. It should be set before the form is shown,
    ''' because Load branches into the edit path as soon as the form opens.
    ''' </summary>
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal value As String)
            _Customer_Index = value
        End Set
    End Property

    ''' <summary>
    ''' The order is fixed. Language switching and grid setup come first, then the Addcb calls, then
    ''' the USE_CUSTOMER_ calls, and only then the SaveType branch. As a result, any loading in
    ''' Update mode happens after every earlier setup call has finished.
    ''' </summary>
    Private Sub frmCustomer_Des_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim oLang As New W_Language
            oLang.SwitchLanguage(Me)
            ' With AutoGenerateColumns True, binding a data source would add one column per source
            ' field next to the designer columns. Setting it False keeps only the columns declared
            ' on the form.
            grdCustomer.AutoGenerateColumns = False
            grdCustomer_Shipping.AutoGenerateColumns = False
            AddcbNameType()
            AddcbCountry()
            AddcbCity()
            AddcbAddress2()
            AddcbCustomerType()
            AddcbBillingType()
            USE_CUSTOMER_RECEIVE_LOCATION()
            USE_CUSTOMER_CUSTOMERSHIPPING()
            USE_CUSTOMER_USERPASSWORD()

            ' Only 0 and 1 have a Case here. Any other SaveType, for example 2, matches nothing,
            ' so the buttons keep their designer state and no customer is loaded.
            Select Case _SaveType
                Case enuSaveType.Insert
                    ' The sub lists need the customer's key, so they stay locked until the first save.
                    btnAddCustomer_Shipp.Enabled = False
                    BtnEditCustomer_Shipp.Enabled = False
                    btnDeleteCustomer_Shipp.Enabled = False
                    btnAdd_CustomerShipping.Enabled = False
                    btnUpdate_CustomerShipping.Enabled = False
                    btnDelete_CustomerShipping.Enabled = False
                Case enuSaveType.Update
                    ' A kept customer has its key, so its sub lists open at once (the designer locks them).
                    btnAddCustomer_Shipp.Enabled = True
                    BtnEditCustomer_Shipp.Enabled = True
                    btnDeleteCustomer_Shipp.Enabled = True
                    btnAdd_CustomerShipping.Enabled = True
                    btnUpdate_CustomerShipping.Enabled = True
                    btnDelete_CustomerShipping.Enabled = True
                    ' The ID box is disabled in edit mode, so the existing customer's ID cannot be
                    ' retyped while its other fields are edited.
                    txtCustomerID.Enabled = False
                    ' These loads run after the buttons are enabled. If one of them throws, the
                    ' buttons stay enabled and only the loads after the failing one are skipped.
                    showCustomer_forEdit()
                    ShowCustomer_Receive_Location()
                    ShowCustomer_Shipping()
            End Select
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Close raises the usual closing events. For a form opened with Show it also disposes the
    ''' form, while a form opened with ShowDialog is only hidden and returns to its caller.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
