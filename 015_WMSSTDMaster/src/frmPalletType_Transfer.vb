' Records a transfer of a chosen quantity of pallets of one pallet type from one pallet location
' to another. On load the form switches its language and fills three drop-downs from the master
' data layer: pallet type, source location and destination location. Saving rejects a transfer
' whose source and destination values match. Otherwise it passes the three selected index values
' and the quantity to tb_PalletType_History.SaveData and reports success or failure from the
' Boolean it returns.
Imports WMS_STD_Formula
Imports WMS_STD_Master_Datalayer

Public Class frmPalletType_Transfer

    Private Sub getPalletType()

        Dim sMS_PalletType As New ms_PalletType(ms_PalletType.enuOperation_Type.opt_arrpoduct_Lot)
        Dim datTable As New DataTable
        Try
            sMS_PalletType.getPalletType()
            datTable = sMS_PalletType.DataTable
            ' DisplayMember and ValueMember are set before DataSource, so SelectedValue yields the
            ' PalletType_Index column that btnSave_Click sends as a string.
            With cboPalletType
                .DisplayMember = "Pallet_Name"
                .ValueMember = "PalletType_Index"
                .DataSource = datTable
            End With
        Catch ex As Exception
            Throw ex
        Finally
            sMS_PalletType = Nothing
            datTable = Nothing
        End Try

    End Sub

    Private Sub getFrom_PalletType_Location()

        ' Each location combo gets its own query and DataTable. If both combos were bound to one
        ' table on the form's binding context, they would share a position, and picking a source
        ' would also move the destination.
        Dim sMS_PalletType_Location As New ms_PalletType_Location(ms_PalletType_Location.enuOperation_Type.opt_arrpoduct_Lot)
        Dim datTable As New DataTable
        Try
            sMS_PalletType_Location.getPalletType_Location()
            datTable = sMS_PalletType_Location.DataTable
            With cboFromLocation
                .DisplayMember = "Location_Name"
                .ValueMember = "PalletType_Location_Index"
                .DataSource = datTable
            End With
        Catch ex As Exception
            Throw ex
        Finally
            sMS_PalletType_Location = Nothing
            datTable = Nothing
        End Try

    End Sub

    Private Sub getTo_PalletType_Location()

        Dim sMS_PalletType_Location As New ms_PalletType_Location(ms_PalletType_Location.enuOperation_Type.opt_arrpoduct_Lot)
        Dim datTable As New DataTable
        Try
            sMS_PalletType_Location.getPalletType_Location()
            datTable = sMS_PalletType_Location.DataTable
            With cboToLocation
                .DisplayMember = "Location_Name"
                .ValueMember = "PalletType_Location_Index"
                .DataSource = datTable
            End With
        Catch ex As Exception
            Throw ex
        Finally
            sMS_PalletType_Location = Nothing
            datTable = Nothing
        End Try

    End Sub
    
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub frmPalletType_Transfer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objLang As New W_Language(W_Module.enmLanguage.TH)
        objLang.SwitchLanguage(Me, -10)
        ' All three lists must be bound before the user can save, because btnSave_Click reads
        ' SelectedValue from each.
        Call getPalletType()
        Call getFrom_PalletType_Location()
        Call getTo_PalletType_Location()
    End Sub

    Private Sub txtPallet_Qty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPallet_Qty.KeyPress
        AddHandler Me.txtPallet_Qty.KeyPress, AddressOf W_Function.editingcontrol_INT_Keypress
    End Sub

    Private Sub txtPallet_Qty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPallet_Qty.TextChanged

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' Both values are converted to strings and trimmed before comparing. When neither list has
        ' a selection, both sides become empty, so the warning is also shown.
        If Trim(CStr(cboFromLocation.SelectedValue)).ToString = Trim(CStr(cboToLocation.SelectedValue)).ToString Then
            MessageBox.Show("กรุณาตรวจสอบข้อมูลต้นทางและข้อมูลปลายทางอีกครั้ง", "ตรวจสอบข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim sPallet As New tb_PalletType_History

            ' Val reads only the leading numeric part of the text and returns a Double. For
            ' example, "12abc" gives 12, and an empty or non-numeric entry gives 0. That 0 is
            ' passed on unchecked here.
            Dim istatus As Boolean = sPallet.SaveData(CStr(cboPalletType.SelectedValue), CStr(cboFromLocation.SelectedValue), CStr(cboToLocation.SelectedValue), Val(txtPallet_Qty.Text))

            If istatus = True Then
                MessageBox.Show("บันทึกข้อมูลเรียบร้อย", "บันทึกข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("ไม่สามารถบันทึกข้อมูลได้", "บันทึกข้อมูล", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            sPallet = Nothing
        End If
    End Sub

    Private Sub bynCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bynCancel.Click
        Me.Close()
    End Sub


End Class
