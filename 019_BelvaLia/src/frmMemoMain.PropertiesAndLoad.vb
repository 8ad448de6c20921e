' Loads and shows one memo: callers set the public properties before the form opens, and Load
' reads their backing fields. Load sets up language, grids, the document type combo and numeric
' key filtering, loads memo items, then branches on SaveType. For a new memo it resolves the
' customer and asks MemoTransaction to auto-create a memo from the document plan, merging the
' result into the detail grid. For an existing memo it reads the header by memo index or by
' document plan. The header loaders set _Status and end in ManageButtom, which enables buttons by
' status; helpers rethrow, so Load's catch shows every error.
Option Explicit On

Imports BelvaLia_Datalayer
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_CONFIGURATION
Imports WMS_STD_RENLARIA_Report
Imports WMS_STD_Formula
Imports WMS_STD_Master

Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmMemoMain
    Inherits System.Windows.Forms.Form

    Public WithEvents dtpMemo As System.Windows.Forms.DateTimePicker
    Public WithEvents txtStr1 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Each property below only reads or writes its backing field, with no checks; since Load reads
    ''' these fields, they must be set before the form is shown.
    ''' </summary>
    Public Property Process_Id() As Integer
        Get
            Return _Process_ID
        End Get
        Set(ByVal value As Integer)
            _Process_ID = value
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

    Public Property VIEW_NAME() As String
        Get
            Return _VIEW_NAME
        End Get
        Set(ByVal value As String)
            _VIEW_NAME = value
        End Set
    End Property

    Public Property DocumenType_Index() As String
        Get
            Return _DocumenType_Index
        End Get
        Set(ByVal value As String)
            _DocumenType_Index = value
        End Set
    End Property

    Public Property Cus_Index() As String
        Get
            Return _Cus_Index
        End Get
        Set(ByVal value As String)
            _Cus_Index = value
        End Set
    End Property

    Public Property Memo_Index() As String
        Get
            Return _Memo_Index
        End Get
        Set(ByVal value As String)
            _Memo_Index = value
        End Set
    End Property

    Public Property Memo_Item_Index() As String
        Get
            Return _Memo_Item_Index
        End Get
        Set(ByVal value As String)
            _Memo_Item_Index = value
        End Set
    End Property

    Public Property Memo_Item_Id() As String
        Get
            Return _Memo_Item_Id
        End Get
        Set(ByVal value As String)
            _Memo_Item_Id = value
        End Set
    End Property

    Public Property Memo_Id() As String
        Get
            Return _Memo_Id
        End Get
        Set(ByVal value As String)
            _Memo_Id = value
        End Set
    End Property

    Public Property Memo_ItemDetail_Index() As String
        Get
            Return _Memo_ItemDetail_Index
        End Get
        Set(ByVal value As String)
            _Memo_ItemDetail_Index = value
        End Set
    End Property

    Public Property Memo_Itemdetail_Id() As String
        Get
            Return _Memo_ItemDetail_Id
        End Get
        Set(ByVal value As String)
            _Memo_ItemDetail_Id = value
        End Set
    End Property

    Public Property SvCharge_Index() As String
        Get
            Return _SvCharge_Index
        End Get
        Set(ByVal value As String)
            _SvCharge_Index = value
        End Set
    End Property

    ''' <summary>
    ''' Fills the customer boxes from the first row matching _Cus_Index; when nothing matches, the
    ''' index and boxes are cleared so a stale customer cannot remain.
    ''' </summary>
    Private Sub getCustomer()

        Dim oCus As New ms_Customer(ms_Customer.enuOperation_Type.Is_Call_Store)
        Dim oDT As New DataTable
        Try
            ' _Cus_Index must not be Nothing here, because ToString on a Nothing string throws;
            ' Load checks it first and GET_MemoHeader sets it from a ToString result.
            oCus.getPopup_Customer("Customer_Index", _Cus_Index.ToString)
            oDT = oCus.DataTable

            If oDT.Rows.Count > 0 Then

                _Cus_Index = oDT.Rows(0).Item("Customer_Index").ToString
                txtCustomer_Id.Text = oDT.Rows(0).Item("Customer_Id").ToString
                txtCustomer_Name.Text = oDT.Rows(0).Item("Customer_Name").ToString

            Else
                _Cus_Index = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If

            ' Runs whether or not the customer was found, so the other service charges always
            ' follow the current customer.
            getServiceChargeOther()

        Catch ex As Exception
            Throw ex
        Finally
            oCus = Nothing
            oDT = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Errors raised by any helper called here surface in the catch at the end as a message, and
    ''' loading stops at that point.
    ''' </summary>
    Private Sub frmMemoMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Dim m_Language As New W_Language(W_Module.enmLanguage.Default_Language)
            ' The same 201 is passed to both language calls and to getDocumentType.
            m_Language.SwitchLanguage(Me, 201)
            m_Language.SW_Language_Column(Me, dgvMemoDetail, 201)
            ' With automatic columns off, only the designer columns show when a wider DataTable is
            ' bound.
            dgvMemoDetail.AutoGenerateColumns = False
            grdMemoSkuDetail.AutoGenerateColumns = False
            grdMemoItemDetail.AutoGenerateColumns = False
            grdServiceCharge.AutoGenerateColumns = False

            pnlCharge_ServiceChargeGroup.Visible = False
            pnlSvChargeOther.Visible = False

            ' Disposing the page removes it from TabControl1 for the rest of the form's life.
            TabControl1.TabPages("TabPage2").Dispose()

            getDocumentType(201)

            'format AmountTextbox
            AddCurrencyTextBox()

            ' Process that Load the first time, It may have from document do tasks.
            GET_MemoItem()


            ' SaveType and LoadCase are set outside this code; any other value skips both branches
            ' and loads no header.
            Dim ChooseCase As Integer = SaveType
            Select Case ChooseCase

                Case 0 ' Create New
                    If ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(_Cus_Index, GetType(String)).ToString <> "" Then
                        getCustomer()
                    End If
                    ' VB treats Nothing as equal to "", so an unset plan index also exits here,
                    ' before ManageButtom runs.
                    If _DocumentPlan_Index = "" Then
                        Exit Sub
                    End If

                    Dim dt As New DataTable

                    ' Needs dgvMemoDetail.DataSource to already be a DataTable, or the cast
                    ' throws; accepting first means the merged rows end up Unchanged along with
                    ' the old ones.
                    CType(dgvMemoDetail.DataSource, DataTable).AcceptChanges()

                    dt = CType(dgvMemoDetail.DataSource, DataTable)
                    ' Create Memo for the first time that have not MemoID.
                    Dim otran As New MemoTransaction(MemoTransaction.enuOperation_Type.Is_Call_Store)
                    ' "PASS" means the memo was created; any other returned text is shown as the
                    ' message and Load stops without merging.
                    Dim Ret As String = otran.AutoCreateMEMO(MemoTransaction.enuOperation_MemoProcess.MOVE_Document, _DocumentPlan_Index, _Process_ID, "")

                    If Ret <> "PASS" Then
                        W_Language.W_MSG_Confirm(Ret)
                        Exit Sub
                    End If
                    ' dt is the grid's own bound table, so merging into it updates the grid
                    ' directly; Merge matches rows by primary key if the table has one, otherwise
                    ' it appends them.
                    dt.Merge(otran.DataTable)
                    dt.AcceptChanges()
                    ' The Str1 to Str6 boxes take their values from the first returned row only.
                    If otran.DataTable.Rows.Count > 0 Then
                        Dim row As DataRow = otran.DataTable.Rows(0)
                        txtStr1.Text = row("Str1").ToString
                        txtStr2.Text = row("Str2").ToString
                        txtStr3.Text = row("Str3").ToString
                        txtStr4.Text = row("Str4").ToString
                        txtStr5.Text = row("Str5").ToString
                        txtStr6.Text = row("Str6").ToString
                    End If
                    sumAmount()
                    ' Called after the merge so the buttons reflect whatever _Status holds at this
                    ' point.
                    ManageButtom()
                Case 1 ' Load by data
                    ' When loading by document plan, the items are read again after the header has
                    ' set _Memo_Id and _Memo_Index.
                    Select Case LoadCase
                        Case 0 ' LoadCase = 0 Load by Memo Index
                            GET_MemoHeader()

                        Case 1 ' LoadCase = 1 Load Memo by From Document Plan
                            GET_MemoHeaderByDocplan()
                            ' Load Memo Item 
                            GET_MemoItem()

                    End Select
                    ' The buttons need no call here because both header loaders end with
                    ' ManageButtom.
                    sumAmount()

            End Select



        Catch ex As Exception
            W_Language.W_MSG_Confirm(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Disables every button first, then enables a set by _Status, so each status starts from a
    ''' clean state; for example Cancel leaves only btnCancel and CmdResetStatus usable. Complete,
    ''' WaitingForApprove, Allocate and any unlisted status leave all of them disabled.
    ''' </summary>
    Private Sub ManageButtom()
        'Allow Operation Button
        Try

            btnSVChargeOther.Enabled = False
            btnDelete.Enabled = False
            btnSave.Enabled = False
            btnEdit.Enabled = False
            btnCancel.Enabled = False
            btnConfrim.Enabled = False
            btnReload.Enabled = False
            btnOtherChargeConfig.Enabled = False
            CmdResetStatus.Enabled = False

            Select Case _Status

                Case enuStatus.Create
                    btnSVChargeOther.Enabled = True
                    btnDelete.Enabled = True
                    btnSave.Enabled = True
                    btnReload.Enabled = True
                    btnOtherChargeConfig.Enabled = True

                Case enuStatus.Confirm
                    btnEdit.Enabled = True
                    btnConfrim.Enabled = True
                    btnCancel.Enabled = True
                Case enuStatus.Cancel
                    btnCancel.Enabled = True
                    CmdResetStatus.Enabled = True
                Case enuStatus.Complete

                Case enuStatus.WaitingForApprove

                Case enuStatus.Allocate

            End Select
        Catch ex As Exception
            Throw ex
        End Try


    End Sub

    ''' <summary>
    ''' DisplayMember and ValueMember are set before DataSource so the first binding already uses
    ''' them; clearing oDT in Finally only drops the local reference, since the combo keeps the
    ''' table.
    ''' </summary>
    Private Sub getDocumentType(Process_Id As Integer)
        Dim o As New ms_DocumentType(ms_DocumentType.enuOperation_Type.Is_Call_Store)
        Dim oDT As New DataTable
        Try

            o.getDocumentType(Process_Id)
            oDT = o.DataTable
            With Me.cboDocumentType
                .DisplayMember = "Description"
                .ValueMember = "DocumentType_Index"
                .DataSource = oDT
            End With
        Catch ex As Exception
            Throw ex
        Finally
            o = Nothing
            oDT = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Routes key presses on the amount, weight, volume and quantity boxes through keypressed, so
    ''' those boxes filter input as currency.
    ''' </summary>
    Public Sub AddCurrencyTextBox()
        Try
            AddHandler txtCharge_Value.KeyPress, AddressOf keypressed
            AddHandler txtWeight.KeyPress, AddressOf keypressed
            AddHandler txtVolume.KeyPress, AddressOf keypressed
            AddHandler txtAmount.KeyPress, AddressOf keypressed
            AddHandler txtCharge_Value.KeyPress, AddressOf keypressed
            AddHandler txtQty.KeyPress, AddressOf keypressed


        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Setting Handled to True discards the typed character, so CurrencyOnly's result decides
    ''' whether the key is kept; the sender must be a TextBox, or the cast throws.
    ''' </summary>
    Sub keypressed(ByVal o As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = CurrencyTextBox.CurrencyOnly(CType(o, System.Windows.Forms.TextBox), e.KeyChar, True)

    End Sub

    ''' <summary>
    ''' Reads the customer's id and name by _Cus_Index, skipping rows whose Status_id is -1, and
    ''' does nothing when the index is empty.
    ''' </summary>
    Private Sub getAutoCustomer()
        Try
            If _Cus_Index <> "" Then
                Dim oCus As New MemoTransaction(MemoTransaction.enuOperation_Type.Is_Call_Store)
                Dim oDT As New DataTable
                Dim sSQL As String = ""
                ' Single quotes are doubled so the index stays inside the string literal; for
                ' example O'1 becomes 'O''1'.
                sSQL = " where customer_index ='" & _Cus_Index.Replace("'", "''") & "'   AND Status_id <> -1"
                Call oCus.getCustomer(sSQL)
                oDT = oCus.GetDataTable
                txtCustomer_Id.Text = oDT.Rows(0).Item("Customer_Id")
                txtCustomer_Name.Text = oDT.Rows(0).Item("Customer_Name")

            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Copies the first header row for the plan and process into the form, including _Memo_Index,
    ''' which later calls use to find this memo.
    ''' </summary>
    Private Sub GET_MemoHeaderByDocplan()
        Try

            Dim oMemo_H As New MemoTransaction(MemoTransaction.enuOperation_Type.Is_Call_Store)
            Dim oDT As New DataTable
            Call oMemo_H.GET_MemoHederByDocPlan(_DocumentPlan_Index, _Process_ID)
            oDT = oMemo_H.DataTable

            If oDT.Rows.Count > 0 Then
                _Memo_Id = oDT.Rows(0).Item("Memo_Id").ToString
                txtMemoID.Text = _Memo_Id
                _Cus_Index = oDT.Rows(0).Item("Customer_Index").ToString
                ' The customer comes straight from the header row, so unlike GET_MemoHeader this
                ' path does not call getCustomer or refresh the other service charges.
                txtCustomer_Id.Text = oDT.Rows(0).Item("Customer_Id").ToString
                txtCustomer_Name.Text = oDT.Rows(0).Item("Customer_Name").ToString
                ' The date is given to the picker as a value, so the current culture does not
                ' change which day and month it shows.
                dtpMemo.Value = CDate(oDT.Rows(0).Item("Memo_Date")).Date
                txtStr1.Text = oDT.Rows(0).Item("Str1").ToString
                txtStr2.Text = oDT.Rows(0).Item("Str2").ToString
                txtStr3.Text = oDT.Rows(0).Item("Str3").ToString
                txtStr4.Text = oDT.Rows(0).Item("Str4").ToString
                txtStr5.Text = oDT.Rows(0).Item("Str5").ToString
                txtStr6.Text = oDT.Rows(0).Item("Str6").ToString
                txtRemark.Text = oDT.Rows(0).Item("remark").ToString
                _Memo_Index = oDT.Rows(0).Item("memo_index").ToString
                ' The value is matched against DocumentType_Index, the combo's ValueMember set in
                ' getDocumentType.
                cboDocumentType.SelectedValue = oDT.Rows(0).Item("DocumentType_Index").ToString
                ' When no row is found, _Status keeps its earlier value, and ManageButtom below
                ' uses that value.
                _Status = CInt(oDT.Rows(0).Item("Status"))

            End If
            ManageButtom()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Reads the header by _Memo_Index, which stays as it is because it is the lookup key, and
    ''' fills the form from the first row.
    ''' </summary>
    Private Sub GET_MemoHeader()
        Try
            Dim oMemo_H As New MemoTransaction(MemoTransaction.enuOperation_Type.Is_Call_Store)
            Dim oDT As New DataTable
            Dim sSQL As String = ""
            ' Quotes in the index are doubled, as in getAutoCustomer, so the value cannot end the
            ' literal early.
            sSQL = " Where Memo_Index ='" & _Memo_Index.Replace("'", "''") & "'"
            Call oMemo_H.GET_MemoHeader(sSQL)
            oDT = oMemo_H.DataTable
            If oDT.Rows.Count > 0 Then
                _Memo_Id = oDT.Rows(0).Item("Memo_Id").ToString
                txtMemoID.Text = _Memo_Id
                _Cus_Index = oDT.Rows(0).Item("Customer_Index").ToString
                ' Goes through getCustomer so the customer boxes and the other service charges are
                ' both refreshed from the stored customer.
                getCustomer()
                dtpMemo.Value = CDate(oDT.Rows(0).Item("Memo_Date")).Date
                txtStr1.Text = oDT.Rows(0).Item("Str1").ToString
                txtStr2.Text = oDT.Rows(0).Item("Str2").ToString
                txtStr3.Text = oDT.Rows(0).Item("Str3").ToString
                txtStr4.Text = oDT.Rows(0).Item("Str4").ToString
                txtStr5.Text = oDT.Rows(0).Item("Str5").ToString
                txtStr6.Text = oDT.Rows(0).Item("Str6").ToString
                txtRemark.Text = oDT.Rows(0).Item("remark").ToString

                cboDocumentType.SelectedValue = oDT.Rows(0).Item("DocumentType_Index").ToString
                _Status = CInt(oDT.Rows(0).Item("Status").ToString)
            End If
            ' Runs even when no header row was found, so the buttons always match the current
            ' _Status.
            ManageButtom()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

 
End Class
