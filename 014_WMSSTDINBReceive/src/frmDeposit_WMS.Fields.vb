' The fields of the receive form that its pieces use and none declares.
Partial Public Class frmDeposit_WMS

    ' The two opening states the load names.
    Enum enmStatus
        ''' <summary>
        ''' Each status takes the numeric value of its operation type, so it converts to
        ''' enuOperation_Type without a lookup.
        ''' </summary>
        NewStatus = enuOperation_Type.ADDNEW
        EditStatus = enuOperation_Type.UPDATE
    End Enum

    Private DataGridClick As Boolean
    ''' <summary>
    ''' Starts at None, whose -9 matches none of the PO, Packing or ASN values.
    ''' </summary>
    Private Receive_Process As Receive_Process_Enum = Receive_Process_Enum.None
    ''' <summary>
    ''' The string fields start as empty strings rather than Nothing, so they can be compared or
    ''' concatenated before any assignment.
    ''' </summary>
    Private _CustomerID As String = ""
    Private _CustomerName As String = ""
    Private _DEFAULT_ITEMSTATUS As String = ""
    ''' <summary>
    ''' Without an initializer this Double starts at 0.
    ''' </summary>
    Private _DEFAULT_QTY As Double
    Private _DocumentPlan_Index As String = ""
    Private _DocumentPlan_No As String = ""
    Private _Location_Alias As String = ""
    Private _OrderItem_Id As String = ""
    Private _ReceiveType As Integer
    Private _SalesOrderIndex As String = ""
    Private _strDocumentType As String = ""
    Private _strFileName As String = ""
    Private _strLongFilePath As String = ""
    Private _strPathName As String = ""
    Private odtOrderImage As DataTable
    Private _odtValidate_Control As DataTable
    Private _odtValidate_grdPallet As DataTable
    Private _odtValidate_grdSerial As DataTable
    Private _odtValidate_grdOrderImage As DataTable

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and they stay Nothing until
    ''' assigned.
    ''' </summary>
    Friend WithEvents btnBarCode As System.Windows.Forms.Button
    Friend WithEvents btnConsignee As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PnlNoConsignee As System.Windows.Forms.Panel
    Friend WithEvents lbConsignee As System.Windows.Forms.Label
    Friend WithEvents lblApprovede_By As System.Windows.Forms.Label
    Friend WithEvents lblChecker_Name As System.Windows.Forms.Label
    Friend WithEvents lblQtyPck As System.Windows.Forms.Label

End Class
