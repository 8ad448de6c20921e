' Lets the user review and change the quantity, weight and volume of one packing record before a
' reverse status update. When the form opens, it reads the record named by Packing_Index and shows
' its received totals next to its current product totals. Key presses in the three receive boxes
' pass through a numeric filter. On confirm, the receive values are written back and the outcome
' is shown as a message.
Imports WMS_STD_Formula
Imports WMS_STD_Master
Imports WMS_STD_RENLARIA_Packing_Datalayer
Public Class frmPacking_ReversStatus
    Private Sub frmPacking_ReversStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load


        Try
            Dim tbPacking As New tb_Packing
            Dim dt As New DataTable

            ' Single quotes in the index are doubled so that the value stays inside the SQL string
            ' literal.
            tbPacking.getPackingView("  AND Packing_Index='" & Replace(_Packing_Index, "'", "''") & "'", 0)
            dt = tbPacking.GetDataTable
            ' If no row matches, all six boxes stay blank. If several rows match, the last row's
            ' values remain.
            For Each dr As DataRow In dt.Rows
                txtQtyReceive.Text = dr("Qty_Receive").ToString
                txtWeightReceive.Text = dr("Weight_Receive").ToString
                txtVolumeReceive.Text = dr("Volume_Receive").ToString

                txtQtyBal.Text = dr("Qty_Product").ToString
                txtWeightBal.Text = dr("Weight_Sum").ToString
                txtVolumeBal.Text = dr("Volume").ToString
            Next
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try

    End Sub

    Private Sub txtQtyReceive_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQtyReceive.KeyPress

        Try
            ' The result of CurrencyOnly becomes Handled, so any key it returns True for is
            ' dropped before it reaches the box.
            e.Handled = CurrencyTextBox.CurrencyOnly(txtQtyReceive, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub txtWeightReceive_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWeightReceive.KeyPress

        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(txtWeightReceive, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub
    Private Sub txtVolumeReceive_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVolumeReceive.KeyPress

        Try
            e.Handled = CurrencyTextBox.CurrencyOnly(txtVolumeReceive, e.KeyChar, True)
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btn_select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click
        Try

            Dim tbPacking As New tb_Packing

            ' Val yields 0 for empty or non-numeric text, so a blank box sends 0. The receive
            ' boxes feed the Qty_Product, Weight_Sum and Volume fields.
            tbPacking.Qty_Product = Val(txtQtyReceive.Text)
            tbPacking.Weight_Sum = Val(txtWeightReceive.Text)
            tbPacking.Volume = Val(txtVolumeReceive.Text)
            tbPacking.Packing_Index = _Packing_Index
            ' The form stays open afterward, whether the update succeeds or fails.
            If tbPacking.UpdateRevers_Staus(tbPacking) Then
                W_Language.W_MSG_Information_ByIndex(1)
            Else
                W_Language.W_MSG_Information_ByIndex(2)
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try


    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Both Load and btn_select read this value, so it must be set before the form is shown.
    ''' </summary>
    Private _Packing_Index As String
    Public Property Packing_Index() As String
        Get
            Return _Packing_Index
        End Get
        Set(ByVal value As String)
            _Packing_Index = value
        End Set
    End Property

End Class
