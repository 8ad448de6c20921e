' Exposes the pallet-slip screen's settings as properties and prepares the screen when it loads.
' Load translates the form and its tag grid into the active language and sets the date filter to
' yesterday. It then fills the lookup lists (process status, report name, plant, line, machinery,
' shift). In Detail mode it also loads the production order number and tags and shows the stored
' reference. Activation reapplies grid coloring, and SetnumRows writes a row-count label from the
' grid.
Imports System.Drawing
Imports WMS_STD_Formula.W_Module
Imports WMS_STD_Formula.DBType_SQLServer
Imports WMS_STD_Master.W_Alert_Msg
Imports WMS_STD_Master.W_Language
Imports WMS_STD_Master.ConfigMasterData
Imports WMS_STD_Master.CommonFunctions
Imports WMS_STD_Master_Datalayer.ConfigMasterData
Imports System.Data.SqlClient
Imports WMS_STD_RENLARIA_ProductionOrder_Datalayer.ProductionOrder
Imports WMS_STD_Formula
Imports WMS_STD_CONFIGURATION


Partial Public Class frmPallet_Slip_Main
    Inherits System.Windows.Forms.Form

#Region "Property "

    ''' <summary>
    ''' Ref is copied into txtRef only during Load in Detail mode, so it must be set before the form
    ''' is shown; later changes do not update the text box.
    ''' </summary>
    Public Property Ref() As String
        Get
            Return _Ref
        End Get
        Set(ByVal value As String)
            _Ref = value
        End Set
    End Property
    Public Property OrderItem_Id() As String
        Get
            Return _OrderItem_Id
        End Get
        Set(ByVal value As String)
            _OrderItem_Id = value
        End Set
    End Property
    Public Property LocationID() As String
        Get
            Return _LocationID
        End Get
        Set(ByVal value As String)
            _LocationID = value
        End Set
    End Property
    ''' <summary>
    ''' ProductionOrderTAG_Index
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
	Public Property ProductionOrderTAG_Index() As String
		Get
			Return _ProductionOrderTAG_Index
		End Get
		Set(ByVal value As String)
			_ProductionOrderTAG_Index = value
		End Set
	End Property
    ''' <summary>
    ''' ProductionOrder_Index
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
	Public Property ProductionOrder_Index() As String
		Get
			Return _ProductionOrder_Index
		End Get
		Set(ByVal value As String)
			_ProductionOrder_Index = value
		End Set
	End Property
    Public Property DEFAULT_AUTO_TAG() As enmGenTag_Type
        Get
            Return _DEFAULT_AUTO_TAG
        End Get
        Set(ByVal value As enmGenTag_Type)
            _DEFAULT_AUTO_TAG = value
        End Set
    End Property
    Public Property ReportName() As String
        Get
            Return _ReportName
        End Get
        Set(ByVal value As String)
            _ReportName = value
        End Set
    End Property
#End Region


#Region "EVENT FOR FORM"
    Private Sub frmPallet_Slip_Main_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' This runs on every activation, not just the first show, so grid coloring is reapplied
        ' whenever the user returns to this window.
        Call SetGridColor()
    End Sub
    Private Sub frmTag_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim obj As New W_Language

            ' The same argument goes to both calls so the form captions and the grid column
            ' headers are translated the same way.
            obj.SwitchLanguage(Me, -10)
            obj.SW_Language_Column(Me, grdProductionOrderTAG, -10)


            ' Grid columns therefore have to exist already, because binding data will not add any.
            grdProductionOrderTAG.AutoGenerateColumns = False 'Not generate automatically when data updated

            dtpDate.Value = Now.AddDays(-1)  ' Set Date default is 1 day ago.
            ' All lookups load before the Select below, so the combos are filled before Detail
            ' mode reads existing order data.
            Call getProcessStatus() ' Get process status
            Call getReportName(mdlLanguage.Report_Master_Action.frmPallet_Slip_Main)
            Call GetPlant()
            Call GetLine()
            Call GetMachinery()
            Call GetShift()

            ' Create needs nothing extra, and any other operation value matches no case and does
            ' nothing.
            Select Case objStatus
                Case enuOperation_Type.Create
                Case enuOperation_Type.Detail
                    Call GetProductionOrder_No()
                    Call GetTAG()
                    txtRef.Text = _Ref
            End Select
        Catch ex As Exception
            ' An exception not caught inside a called step stops the remaining Load steps, so the
            ' later combos and grid stay empty.
            Call W_MSG_Error(ex.Message)
        End Try
    End Sub

    Public Sub SetnumRows()
        Dim num_rows As Integer = 0
        ' With 5 rows the label reads message 400028, then 5, then message 400030; with 0 rows
        ' only message 400031 is shown.
        num_rows = Me.grdProductionOrderTAG.Rows.Count
        If num_rows > 0 Then
            lbCountRows.Text = W_Language.GetMessage_Data("400028") & " " & num_rows & " " & W_Language.GetMessage_Data("400030")
        Else
            lbCountRows.Text = W_Language.GetMessage_Data("400031")
        End If

    End Sub
#End Region

#Region "Get data to Combo"

    Private Sub GetPlant()
        Try
            Dim objFilter As New ms_Plant(ms_Plant.enuOperation_Type.load)
            Dim dtLoadSlip As New DataTable
            ' The search must run before GetDataTable so the returned table holds its results.
            objFilter.SearchData_Click()
            dtLoadSlip = objFilter.GetDataTable
            With cboPlant
                ' ValueMember and DisplayMember are set before DataSource so the binding uses
                ' these columns at once, and SelectedValue gives Plant_Index.
                .ValueMember = "Plant_Index"
                .DisplayMember = "Description"
                .DataSource = dtLoadSlip
            End With
        Catch ex As Exception
            Call W_MSG_Error(ex.Message)
        End Try
    End Sub

#End Region

End Class
