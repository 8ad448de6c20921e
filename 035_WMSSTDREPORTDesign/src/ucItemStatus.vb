' Offers an item-status filter for a report. Set_cbItemStatus loads every status into a combo, the
' checkbox turns the combo on or off, and each change of selected value stores the status index
' and text in the ms_processItemStatus exposed through ProcessStatus_Object. The two
' parameter-name properties are only held here, for callers to set and read. The selection handler
' replaces the status object rather than editing it, so callers should read ProcessStatus_Object
' after the choice is made instead of keeping an earlier reference.
Imports WMS_STD_Master_Datalayer
Public Class ucItemStatus
    Private _StoreProc_Parameter_Name As String = ""
    Private _Report_Parameter_Name As String = ""
    ''' <summary>
    ''' Starts as an empty status object whose Status and Description stay Nothing until a selection
    ''' is stored.
    ''' </summary>
    Private _ProcessStatus_Object As New ms_processItemStatus()


    Public Property StoreProc_Parameter_Name() As String
        Get
            Return _StoreProc_Parameter_Name
        End Get
        Set(ByVal Value As String)
            _StoreProc_Parameter_Name = Value
        End Set
    End Property

    Public Property Report_Parameter_Name() As String
        Get
            Return _Report_Parameter_Name
        End Get
        Set(ByVal Value As String)
            _Report_Parameter_Name = Value
        End Set
    End Property
    Public Property ProcessStatus_Object() As ms_processItemStatus
        Get
            Return _ProcessStatus_Object
        End Get
        Set(ByVal Value As ms_processItemStatus)
            _ProcessStatus_Object = Value
        End Set
    End Property

    Public Sub Set_cbItemStatus()
        Dim obj As New ms_ItemStatus(ms_ItemStatus.enuOperation_Type.SEARCH)
        Dim dt As New DataTable
        Try
            'Clear combobox
            Me.cbStatusItem.Items.Clear()
            obj.SearchData_Click("", "")
            dt = obj.DataTable

            'Set all the parameter

            If dt.Rows.Count > 0 Then
                ' DataSource is set before ValueMember, so selection events raised during binding
                ' see an empty ValueMember and the handler below skips them; once ValueMember is
                ' set, the next event stores a real index.
                cbStatusItem.DataSource = dt
                cbStatusItem.DisplayMember = "Description"
                cbStatusItem.ValueMember = "ItemStatus_Index"
            Else
                cbStatusItem.Refresh()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            dt = Nothing
            obj = Nothing
        End Try
    End Sub

    Private Sub chkStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStatusItem.CheckedChanged
        If Me.chkStatusItem.Checked = True Then
            Me.chkStatusItem.Enabled = True
            Me.cbStatusItem.Enabled = True
        Else
            Me.chkStatusItem.Checked = False
            Me.cbStatusItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on every change of selected value, including the changes raised while the list is being
    ''' bound.
    ''' </summary>
    Private Sub cbStatus_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbStatusItem.SelectedValueChanged
        Try
            Dim dtAll As New DataTable
            dtAll = CType(cbStatusItem.DataSource, DataTable)
            'Set value when it is changed
            If dtAll Is Nothing Then
                _ProcessStatus_Object = New ms_processItemStatus
            Else
                If Me.cbStatusItem.ValueMember <> "" Then
                    _ProcessStatus_Object = New ms_processItemStatus
                    ' For example, picking a row whose ItemStatus_Index is 3 stores Status "3" and
                    ' the row's shown text as Description.
                    _ProcessStatus_Object.Status = CStr(Me.cbStatusItem.SelectedValue)
                    _ProcessStatus_Object.Description = Me.cbStatusItem.Text

                End If

            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ucItemStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class

''' <summary>
''' Holds one chosen status; both fields start as Nothing.
''' </summary>
Public Class ms_processItemStatus
    Private _Status As String
    Private _Description As String


    Public Property Status() As String
        Get
            Return _Status
        End Get
        Set(ByVal Value As String)
            _Status = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
        End Set
    End Property
End Class
