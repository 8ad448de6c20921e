' Sets up a storage-charge calculation form and loads the data it works from. Callers set
' Customer_Index before the form loads. On load, getCustomer looks that index up, then fills or
' clears the customer boxes. The service-charge combo is then filled. getCboServiceChargeGroup
' lists the active groups for that customer and the chosen service charge.
' LoadStorageCharge_Config reads the configuration for the chosen group into a table and keeps its
' first row for later use.
Imports WMS_STD_Master
Imports BelvaLia_Datalayer
Imports WMS_STD_Master_Datalayer
Imports WMS_STD_Formula
Imports WMS_STD_CONFIGURATION
Imports WMS_STD_RENLARIA_Report
Imports System.Data.SqlClient


Partial Public Class frmStorageChargeDaily_Calculate
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Table handed back to the caller; the getter and setter pass the private field through
    ''' unchanged.
    ''' </summary>
    Public Property dtReturnValue() As DataTable
        Get
            Return _dtReturnValue
        End Get
        Set(ByVal value As DataTable)
            _dtReturnValue = value
        End Set
    End Property

    ' ชื่อการใส่ชื่อตัวแปรให้ขึ้นต้นด้วย _ เพื่อเวลาเรียกให้ใช้ตัวแปรสะดวก
    'แทน อยากใช้->> _xxxxx
    Public ReadOnly Property Order_Nos() As String
        Get
            Return _Order_Nos
        End Get

    End Property
    Public ReadOnly Property Ref_Nos() As String
        Get
            Return _Ref_Nos
        End Get

    End Property
    Public Property Invoice_Index() As String
        Get
            Return _Invoice_Index
        End Get
        Set(ByVal Value As String)
            _Invoice_Index = Value
        End Set
    End Property
    Public Property Customer_Index() As String
        Get
            Return _Customer_Index
        End Get
        Set(ByVal Value As String)
            _Customer_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns True only when at least one configuration row matches both the customer and the
    ''' selected group.
    ''' </summary>
    Private Function LoadStorageCharge_Config() As Boolean
        Try
            Dim SQLConn As New SqlConnection(W_Module.WV_ConnectionString)
            Dim SQLDa As New SqlDataAdapter

            Dim SQLComm As SqlCommand

            Dim SQL As String = ""

            _odtStorageCharge_Config = New DataTable


            ' Str1, Str3 and Str5 each hold a unit index and are joined to readable unit names.
            ' Str2 holds the group index used in the filter.
            SQL = "  SELECT  SVSR.*"
            SQL += "     ,UNIT.Description as Unit"
            SQL += "     ,UNITOverFlow.Description as UnitOverFlow"
            SQL += "     ,UNITOverFlowChrage.Description as UnitOverFlowCharge"
            SQL += "     ,UNITOBooking.Description as UNITOBooking"
            ' Left outer joins keep the configuration row even when a unit index has no matching
            ' unit.
            SQL += " FROM svar_StorageCharge SVSR left outer join"
            SQL += "     svms_ServiceFee_Unit UNIT on UNIT.ServiceFee_Unit_Index = SVSR.ServiceFee_Unit_Index left outer join"
            SQL += " " & vbTab & "svms_ServiceFee_Unit UNITOverFlow on UNITOverFlow.ServiceFee_Unit_Index = SVSR.Str1 left outer join"
            SQL += " " & vbTab & "svms_ServiceFee_Unit UNITOBooking on UNITOBooking.ServiceFee_Unit_Index = SVSR.Str3 left outer join"
            SQL += " " & vbTab & "svms_ServiceFee_Unit UNITOverFlowChrage on UNITOverFlowChrage.ServiceFee_Unit_Index = SVSR.Str5 "
            SQL += " WHERE SVSR.Customer_Index = @Customer_Index  "
            SQL += "     AND SVSR.Str2 = @ServiceChargeGroup_Index  "


            SQLComm = New SqlCommand(SQL, SQLConn)
            SQLDa.SelectCommand = SQLComm

            SQLComm.Parameters.Add("@Customer_Index", SqlDbType.NVarChar, 50).Value = _Customer_Index
            ' Reads the group combo's current value, so that combo must be filled and have a
            ' selection before this runs.
            SQLComm.Parameters.Add("@ServiceChargeGroup_Index", SqlDbType.NVarChar, 50).Value = cboServiceChargeGroup.SelectedValue
            SQLDa.Fill(_odtStorageCharge_Config)


            ' Warns the user that product service is not set up for the shown group, and returns
            ' False without setting the cached row.
            If _odtStorageCharge_Config.Rows.Count = 0 Then
                W_Language.W_MSG_Information("กรุณาตั้งค่าบริการสินค้า :: " & lblServiceChargeGroup.Text)
                Return False
            End If
            ' When several rows match, only the first is kept.
            _odrStorageCharge_Config = _odtStorageCharge_Config.Rows(0)
            Return True
        Catch ex As Exception

            Throw ex

        End Try
    End Function
    Private Sub frmStorageCharge_Calculate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Grid columns come from the designer, so the bound table does not add its own.
            grdStorageCharge_Calculate.AutoGenerateColumns = False

            ' Runs first because it replaces or clears _Customer_Index, which the group lookup
            ' later reads.
            getCustomer()
            getCboServiceCharge()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub getCboServiceCharge()
        Dim WV_ServCharge As New svar_Service_Charge(svar_Service_Charge.enuOperation_Type.Add_Mode_Click)
        Dim WV_dt As New DataTable
        Try
            ' Only service charges with DEFAULT_Process_Id 21 are listed.
            WV_ServCharge.SearchData_Click("", " AND DEFAULT_Process_Id =21 ")

            WV_dt = WV_ServCharge.DataTable

            ' BeginUpdate and EndUpdate stop the combo redrawing while its display, value and
            ' source are rebound.
            Me.cboServiceCharge.BeginUpdate()
            With Me.cboServiceCharge
                .DisplayMember = "Description"
                .ValueMember = "ServiceCharge_Index"
                .DataSource = WV_dt
            End With
            Me.cboServiceCharge.EndUpdate()

        Catch ex As Exception
            Throw ex
        Finally
            WV_ServCharge = Nothing
            WV_dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Public so the list can be refilled whenever the customer or the selected service charge
    ''' changes; only groups with IsActiveGroup = 1 are listed.
    ''' </summary>
    Public Sub getCboServiceChargeGroup()
        Try
            Dim WV_ServCharge As New svar_ServiceChargeGroup
            WV_ServCharge.SearchData_Click(_Customer_Index, cboServiceCharge.SelectedValue, " AND IsActiveGroup = 1 ")

            With Me.cboServiceChargeGroup
                .DisplayMember = "Description"
                .ValueMember = "ServiceChargeGroup_Index"
                .DataSource = WV_ServCharge.DataTable
            End With

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub getCustomer()
        Dim WV_Cus As New ms_Customer(ms_Customer.enuOperation_Type.Add_Mode_Click)
        Dim WV_dtCustomer As New DataTable
        Try
            ' The index is placed in a quoted SQL literal, so single quotes are doubled. For
            ' example, A'B becomes A''B.
            WV_Cus.SearchData_Click("", " and Customer_Index='" + _Customer_Index.ToString.Replace("'", "''") + "'")
            WV_dtCustomer = WV_Cus.GetDataTable()
            ' If the customer is found, the stored index is replaced by the value read from the
            ' database. If not, the index and both text boxes are emptied, and later lookups see
            ' an empty customer.
            If WV_dtCustomer.Rows.Count > 0 Then
                _Customer_Index = WV_dtCustomer.Rows(0)("Customer_Index").ToString
                txtCustomer_Id.Text = WV_dtCustomer.Rows(0)("Customer_Id").ToString
                txtCustomer_Name.Text = WV_dtCustomer.Rows(0)("Customer_Name").ToString
            Else
                _Customer_Index = ""
                txtCustomer_Id.Text = ""
                txtCustomer_Name.Text = ""
            End If
        Catch ex As Exception
            Throw ex
        Finally
            WV_dtCustomer = Nothing
        End Try
    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub


End Class
