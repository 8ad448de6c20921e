' Lets the user choose a folder and export the table held in dtJobExport there through
' EXPORT_PO.CreateExport_PO. The browse button fills txtDrPo, and the export button reads that
' path.
Imports WMS_STD_Master

Public Class frmExport_PO

    ''' <summary>
    ''' Not filled in this form; it is passed unchanged to CreateExport_PO.
    ''' </summary>
    Public dtJobExport As DataTable



    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Try


            If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' A trailing backslash is added, so C:\Out becomes C:\Out\.
                txtDrPo.Text = FolderBrowserDialog1.SelectedPath & "\"
            End If


            Dim dtJobExports As New DataTable

            dtJobExports = dtJobExport

        Catch ex As Exception
            W_Language.W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub frmExport_PO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnExport_PO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport_PO.Click

        Try
            ' An empty path shows a message and exports nothing, and the form stays open.
            If txtDrPo.Text = "" Then
                W_Language.W_MSG_Information("กรุณาระบุที่จัดเก็บไฟล์")
            Else
                Dim E_PO As New WMS_STD_OUTB_Transport_Datalayer.EXPORT_PO
                If E_PO.CreateExport_PO(txtDrPo.Text, dtJobExport) = True Then
                    W_Language.W_MSG_Information_ByIndex(1)
                End If

                ' Runs whether or not CreateExport_PO returned True; only success shows the
                ' message.
                Me.Close()

            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
