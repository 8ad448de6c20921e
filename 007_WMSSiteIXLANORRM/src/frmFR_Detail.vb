' Shows the lines of one document in a read-only grid, with a row count below it. The caller sets
' the write-only properties before showing the form. On Load, InitProperty copies those values
' into the header text boxes and creates the service, then ListOrderFR fetches and binds the rows.
' Any exception raised during loading is reported through W_Language.W_MSG_Error instead of
' escaping the Load handler.
Imports WMS_STD_Master

Partial Public Class frmFR_Detail
    Private mLockUI As Boolean
    Private mHaveData As Boolean
    Private mData As DataTable
    Private mService As InventoryFR
    ''' <summary>
    ''' These setters only store backing fields, which InitProperty reads on Load, so values
    ''' assigned after the form has loaded never reach the screen or the query.
    ''' </summary>
    Public WriteOnly Property DocFR As String
        Set(value As String)
            mDocFR = value
        End Set
    End Property
    Public WriteOnly Property StatusFR As String
        Set(value As String)
            mStatusFR = value
        End Set
    End Property
    Public WriteOnly Property DocSO As String
        Set(value As String)
            mDocSO = value
        End Set
    End Property
    Public WriteOnly Property DateFR As Date
        Set(value As Date)
            mDateFR = value
        End Set
    End Property
    Private mDocFR As String
    Private mStatusFR As String
    Private mDocSO As String
    Private mDateFR As Date
    Private Function ListOrderFR() As Boolean
        Try
            ' The rows are fetched by document number alone, so an empty mDocFR is passed to the
            ' service as an empty string.
            mData = mService.ListOrderFR(mDocFR)
            grdData.DataSource = mData
            ' SetLabelSum reads this flag, so it must be set before that call.
            mHaveData = (mData IsNot Nothing AndAlso mData.Rows.Count > 0)
            SetLabelSum()
            SetBackgroundColor()
            Return mHaveData
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Sub InitProperty()
        Try
            mHaveData = False
            mData = New DataTable
            mService = New InventoryFR()

            ' Only designer-defined columns appear; extra columns returned by the service stay
            ' hidden.
            grdData.AutoGenerateColumns = False

            grdData.SelectionMode = DataGridViewSelectionMode.CellSelect
            ' Null is turned into an empty string so the text box and the later query both get a
            ' string.
            If String.IsNullOrEmpty(mDocFR) Then
                mDocFR = String.Empty
            End If
            txtDocFR.Text = mDocFR

            If String.IsNullOrEmpty(mDocSO) Then
                mDocSO = String.Empty
            End If
            txtDocSO.Text = mDocSO

            If String.IsNullOrEmpty(mStatusFR) Then
                mStatusFR = String.Empty
            End If
            txtStatusFR.Text = mStatusFR

            ' A Date that was never set equals Nothing, its default value, so the date label and
            ' date box are hidden unless DateFR was assigned.
            lblDateFR.Visible = Not (mDateFR = Nothing)
            txtDateFR.Visible = lblDateFR.Visible
            txtDateFR.Text = CStr(mDateFR)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub SetLabelSum()
        Try
            Dim strSum As String = "รวม : "
            ' With no rows, the label shows only the prefix and no count.
            If (mHaveData) Then
                strSum &= CStr(mData.Rows.Count) & " รายการ"
            End If
            lblSum.Text = strSum
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub SetBackgroundColor()
        Try
            If (Not mHaveData) Then
                Return
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub frmFR_Detail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' InitProperty must run first because it creates mService, which ListOrderFR calls.
            InitProperty()
            ListOrderFR()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
