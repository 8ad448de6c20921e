Imports WMS_STD_Master
''' <summary>
''' Holds the screen for editing one sales order's Str1 value and its item remarks. The caller must
''' set SalesOrder_Index, SalesOrder_No and str1 before the form loads, because Load reads them only
''' once.
''' </summary>
Public Class frmUpdateRefno1

    Private _SalesOrder_Index As String
    Public Property SalesOrder_Index() As String
        Get
            Return _SalesOrder_Index
        End Get
        Set(ByVal value As String)
            _SalesOrder_Index = value
        End Set
    End Property

    Private _SalesOrder_No As String
    Public Property SalesOrder_No() As String
        Get
            Return _SalesOrder_No
        End Get
        Set(ByVal value As String)
            _SalesOrder_No = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the order's current Str1 value. Load shows it in txtRef_No1, and Save writes that
    ''' textbox's text back to tb_SalesOrder.Str1.
    ''' </summary>
    Private _Str1 As String
    Public Property str1() As String
        Get
            Return _Str1
        End Get
        Set(ByVal value As String)
            _Str1 = value
        End Set
    End Property

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmUpdateRefno1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Without this, binding the view's DataTable would add a column for every field it
        ' returns, alongside the columns the grid already defines.
        dgvSalesOrder.AutoGenerateColumns = False

        GetDGVSalesOrder()

    End Sub

    Private Sub GetDGVSalesOrder()

        ' With an empty index, neither textbox is filled and no query runs, so the grid stays
        ' empty.
        If _SalesOrder_Index = "" Then Exit Sub
        txtSalesOrder_No.Text = _SalesOrder_No
        txtRef_No1.Text = Me.str1
        Dim _ms_SO As New ms_UpdateInvoice
        Dim dsSalesOrderItem As New DataSet
        ' Tables(0) is the single table that SelectDataSaleOrder adds to the DataSet.
        dsSalesOrderItem = _ms_SO.SelectDataSaleOrder(_SalesOrder_Index)
        dgvSalesOrder.DataSource = dsSalesOrderItem.Tables(0)

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim _ms_IV As New ms_UpdateInvoice
        Dim lst_ms_IV As New List(Of ms_UpdateInvoice)

        ' Each grid row becomes one ms_UpdateInvoice that carries only the item index and its
        ' edited remark.
        Dim i As Integer
        With dgvSalesOrder
            For i = 0 To .Rows.Count - 1
                _ms_IV = New ms_UpdateInvoice
                _ms_IV.SalesOrderItem_Index = .Rows(i).Cells("col_SalesOrderItem_Index").Value.ToString
                _ms_IV.Remark = .Rows(i).Cells("col_Remark").Value.ToString
                lst_ms_IV.Add(_ms_IV)
            Next
        End With

        Dim _msIV As New ms_UpdateInvoice

        Try
            ' The reference and all remarks are saved in one call. If it throws, the error message
            ' is shown and the form stays open, so the user's edits are still on screen.
            _msIV.UpdateInvoice(_SalesOrder_Index, txtRef_No1.Text, lst_ms_IV.ToArray)
            W_Language.W_MSG_Information("บันทึกเสร็จสิ้น")
            Me.Close()

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

End Class

''' <summary>
''' Serves both as a holder for one item's index and remark and as the data access object, through
''' the inherited DBType_SQLServer helpers.
''' </summary>
Public Class ms_UpdateInvoice
    Inherits WMS_STD_Formula.DBType_SQLServer

    Private _SalesOrderItem_Index As String
    Public Property SalesOrderItem_Index() As String
        Get
            Return _SalesOrderItem_Index
        End Get
        Set(ByVal value As String)
            _SalesOrderItem_Index = value
        End Set
    End Property

    Private _Remark As String
    Public Property Remark() As String
        Get
            Return _Remark
        End Get
        Set(ByVal value As String)
            _Remark = value
        End Set
    End Property

    Public Function SelectDataSaleOrder(ByVal pSalesOrder_Index As String) As DataSet

        Dim ds As New DataSet

        ' Single quotes are doubled so that a value such as O'Neil becomes O''Neil inside the
        ' quoted literal.
        ds.Tables.Add(DBExeQuery(String.Format(" SELECT * FROM VIEW_IXLANOR_UPDATEINVOICE Where SalesOrder_Index = '{0}' ", Replace(pSalesOrder_Index, "'", "''")), eCommandType.Text, eData.DataTable))

        Return ds

    End Function

    Public Function UpdateInvoice(ByVal pSalesOrder_Index As String, ByVal pStr1 As String, ByVal ms_UpdateIV() As ms_UpdateInvoice) As Boolean

        ' The transaction is set on SQLServerCommand and is also passed to each update, so every
        ' statement runs on the connection opened here.
        connectDB()

        Dim myTrans As SqlClient.SqlTransaction
        myTrans = Me.Connection.BeginTransaction
        Me.SQLServerCommand.Transaction = myTrans

        Try

            ' The header is updated first, then one UPDATE runs per item in array order. An empty
            ' array updates only the header.
            UpdateSO_Ref_No1(pSalesOrder_Index, pStr1, myTrans, Me.Connection)

            For Each _ms_IV As ms_UpdateInvoice In ms_UpdateIV
                UpdateSOI_Remark(_ms_IV.SalesOrderItem_Index, _ms_IV.Remark, myTrans, Me.Connection)
            Next

            ' True is returned only after the commit. Any failure rolls back the header and item
            ' updates together, so none of them stay.
            myTrans.Commit()
            disconnectDB()

            Return True

        Catch ex As Exception
            ' After rollback, the connection is closed and the exception is passed on to the
            ' caller.
            myTrans.Rollback()
            disconnectDB()
            Throw
        End Try

    End Function

    Private Sub UpdateSO_Ref_No1(ByVal pSalesOrder_Index As String, ByVal pStr1 As String, ByVal myTrans As SqlClient.SqlTransaction, ByVal myConnect As SqlClient.SqlConnection)

        ' Placeholder {0} is the order index and {1} is the new Str1 value, each with its quotes
        ' doubled.
        DBExeNonQuery(String.Format(" Update tb_SalesOrder Set Str1 = '{1}' Where SalesOrder_Index = '{0}'", Replace(pSalesOrder_Index, "'", "''"), Replace(pStr1, "'", "''")), myConnect, myTrans, eCommandType.Text)

    End Sub

    Private Sub UpdateSOI_Remark(ByVal pSalesOrderItem_Index As String, ByVal pRemark As String, ByVal myTrans As SqlClient.SqlTransaction, ByVal myConnect As SqlClient.SqlConnection)

        DBExeNonQuery(String.Format(" Update tb_SalesOrderItem Set  Remark = '{1}' WHERE SalesOrderItem_Index = '{0}' ", Replace(pSalesOrderItem_Index, "'", "''"), Replace(pRemark, "'", "''")), myConnect, myTrans, eCommandType.Text)

    End Sub

End Class
