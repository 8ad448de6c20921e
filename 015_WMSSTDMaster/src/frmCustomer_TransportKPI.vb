' Declares the grid columns of a designer-generated partial form for customer transport KPIs:
' province and sub-route index columns for the DeliveryKPI set, and for each of the POD, IOD and
' GR sets a sub-route description, a record index, two time option values, an urgent-job time, a
' KPI value, a province name, a province button and province and sub-route index columns. Friend
' WithEvents lets other parts of this partial class handle these columns' events with Handles
' clauses, and a private operation status field is kept beside them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCustomer_TransportKPI
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents btn_DeliveryKPI_Province As System.Windows.Forms.DataGridViewButtonColumn
    ''' <summary>
    ''' The Delivery set declares only its province button and these two index columns, while the
    ''' other sets also declare visible text columns.
    ''' </summary>
    Friend WithEvents col_DeliveryKPI_Province_index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DeliveryKPI_SubRoute_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PODKPI_SubRoute_Des As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The CustomerTransportKPI_*_Index columns (POD here, IOD and GR below) hold a row's own
    ''' record index, apart from its province and sub-route indexes.
    ''' </summary>
    Friend WithEvents col_CustomerTransportKPI_POD_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PODKPI_Time_Value_Option1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PODKPI_Time_Value_Option2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PODKPI_Time_UrgentJob As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PODKPI_KPI_Value As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PODKPI_Province As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' POD, IOD and GR declare their ten columns in the same order, so a layout change to one set
    ''' has to be copied to the other two to keep them matching.
    ''' </summary>
    Friend WithEvents btn_PODKPI_Province As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents col_PODKPI_Province_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_PODKPI_SubRoute_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IODKPI_SubRoute_Des As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_CustomerTransportKPI_IOD_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IODKPI_Time_Value_Option1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IODKPI_Time_Value_Option2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IODKPI_Time_UrgentJob As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IODKPI_KPI_Value As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IODKPI_Province As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_IODKPI_Province As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents col_IODKPI_Province_index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IODKPI_SubRoute_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_GRKPI_SubRoute_Des As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_CustomerTransportKPI_GR_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_GRKPI_Time_Value_Option1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_GRKPI_Time_Value_Option2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_GRKPI_Time_UrgentJob As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_GRKPI_KPI_Value As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_GRKPI_Province As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_GRKPI_Province As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents col_GRKPI_Province_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_GRKPI_SubRoute_Index As System.Windows.Forms.DataGridViewTextBoxColumn

#Region " Member "
    ''' <summary>
    ''' As an enumeration field, it holds the enumeration's zero value until it is assigned.
    ''' </summary>
    Private objStatus As enuOperation_Type
#End Region
End Class
