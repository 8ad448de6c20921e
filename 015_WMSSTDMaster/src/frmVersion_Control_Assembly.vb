''' <summary>
''' Shows version details either for this program's own assembly or for the file whose path is in
''' txtFile. Each lookup builds a fresh PeVersion and checks the flag that GetVersion returns. On
''' success, CurrentAssemblyInfo is bound to propertyGrid1; on failure, ErrorMessage is shown. The
''' handlers share state only through the form's controls: browsing just fills txtFile, which the
''' file-info button reads later, and only that button fills dataGridView1 with referenced
''' assemblies.
''' </summary>
Public Class frmVersion_Control_Assembly

    Private Sub btnCurrAsm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCurrAsm.Click
        Try
            '//The New PeVersion class encapsulates all the version-control
            '//retrieval logic.
            Dim oPeVersion As New WMS_STD_Master_Datalayer.PeVersion
            ' GetExecutingAssembly gives the assembly that holds this form's code, so this button
            ' always reports on this program and never on the path in txtFile.
            Dim blnResult As Boolean = oPeVersion.GetVersion(System.Reflection.Assembly. _
                                           GetExecutingAssembly)
            If blnResult Then
                '//Retrieve the AssemblyInformation object.
                Dim objInfo As WMS_STD_Master_Datalayer.AssemblyInformation = oPeVersion.CurrentAssemblyInfo
                '//Bind the object to the PropertyGrid control.
                propertyGrid1.SelectedObject = objInfo
            Else
                MessageBox.Show(oPeVersion.ErrorMessage, "Error")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        End Try
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Try
            If (openFileDialog1.ShowDialog() = DialogResult.OK) Then
                txtFile.Text = openFileDialog1.FileName
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        End Try
    End Sub

    Private Sub btnAssFileInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssFileInfo.Click
        Try
            ' An empty path returns silently with no message, but whitespace-only text is not
            ' empty and is passed on to GetVersion.
            If (txtFile.Text = "") Then
                Return
            End If
            '//The New PeVersion class encapsulates all the version-control
            '//retrieval logic.
            Dim oPeVersion As New WMS_STD_Master_Datalayer.PeVersion
            Dim blnResult As Boolean = oPeVersion.GetVersion(txtFile.Text)
            If blnResult Then
                '//Retrieve the AssemblyInformation object.
                Dim objInfo As WMS_STD_Master_Datalayer.AssemblyInformation = oPeVersion.CurrentAssemblyInfo
                '//Bind the object to the PropertyGrid control.
                propertyGrid1.SelectedObject = objInfo
                '//Bind Reference information.
                Dim listRefence As List(Of WMS_STD_Master_Datalayer.AssemblyInformation) = oPeVersion.ReferenceAssembly
                ' The current-assembly button never sets this grid, so the grid can keep showing
                ' references from an earlier file.
                dataGridView1.DataSource = listRefence
            Else
                MessageBox.Show(oPeVersion.ErrorMessage, "Error")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        End Try
    End Sub
End Class
