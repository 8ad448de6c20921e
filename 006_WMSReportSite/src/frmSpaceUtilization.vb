' Fills the chart's data table with one row per warehouse of used, free and maximum space,
' measured by quantity, weight or volume according to the checked radio button, and exports the
' chart as an image. LoadGraph runs when the form loads and again on each radio-button change,
' except for the first change event, which the flag swallows. Export takes the image format from
' the chosen file's extension, saving emf through the chart itself and the other formats through a
' GDI+ image.
Imports WMS_SM_Formula
Public Class frmSpaceUtilization
    ''' <summary>
    ''' Starts True, so the first CheckedChanged event from any of the three radio buttons is
    ''' ignored and only later ones reload the chart.
    ''' </summary>
    Private gboolFrist As Boolean = True
    ''' <summary>
    ''' The dialog's 1-based filter index, kept between exports; it changes only after an extension
    ''' is recognized.
    ''' </summary>
    Private lastFilterIndex As Integer = 1
    Private Sub frmSpaceUtilization_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            LoadGraph()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub LoadGraph()
        Try
            ' Clearing first makes each reload replace the rows instead of appending to the
            ' previous measure's rows.
            dtSpaceUtilization.Rows.Clear()
            Dim clsSM As New VR_SpaceUtilization()
            Dim dt As New DataTable
            ' If no button is checked, no measure is requested and the header keeps its old text,
            ' but GetDataTable is still read below.
            If rdbQty.Checked Then
                clsSM.GetSpaceUtiliztion("Qty")
                chartSpaceUtilization.Header.Text = "Space Utilization By Quantity"
            ElseIf rdbWeight.Checked Then
                clsSM.GetSpaceUtiliztion("Weight")
                chartSpaceUtilization.Header.Text = "Space Utilization By Weight"
            ElseIf rdbVol.Checked Then
                clsSM.GetSpaceUtiliztion("Volume")
                chartSpaceUtilization.Header.Text = "Space Utilization By Volume"
            End If

            dt = clsSM.GetDataTable()
            For Each dr As DataRow In dt.Rows
                ' Every value is converted to a string, and the warehouse name fills both the
                ' first and fourth columns; the order must match the layout of dtSpaceUtilization.
                dtSpaceUtilization.Rows.Add(New Object() {dr("WareHouse_Name").ToString, _
                                                          dr("Use_Qty").ToString, _
                                                          dr("Free_Qty").ToString, _
                                                          dr("WareHouse_Name").ToString, _
                                                          dr("Max_Qty").ToString})
            Next
        Catch ex As Exception
            ' Rethrown so the load and change handlers report it through W_MSG_Error.
            Throw ex
        End Try
    End Sub

    Private Sub rdbQty_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                                  rdbQty.CheckedChanged, _
                                                                  rdbVol.CheckedChanged, _
                                                                  rdbWeight.CheckedChanged
        If gboolFrist = True Then
            gboolFrist = False
            Exit Sub
        End If

        Try
            LoadGraph()
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Dim saveDlg As New SaveFileDialog()
        Try
            saveDlg.Filter = _
                "Metafiles (*.emf)|*.emf|" + _
                "Bmp files (*.bmp)|*.bmp|" + _
                "Gif files (*.gif)|*.gif|" + _
                "Jpeg files (*.jpg;*.jpeg)|*.jpg;*.jpeg|" + _
                "Png files (*.png)|*.png|" + _
                "All graphic files (*.emf;*.bmp;*.gif;*.jpg;*.jpeg;*.png)|*.emf;*.bmp;*.gif;*.jpg;*.jpeg;*.png"
            saveDlg.FilterIndex = lastFilterIndex
            saveDlg.OverwritePrompt = True
            saveDlg.CheckPathExists = True
            saveDlg.RestoreDirectory = False
            saveDlg.ValidateNames = True
            If (saveDlg.ShowDialog() = DialogResult.OK) Then
                Dim path As String = saveDlg.FileName
                ' For "C:\out\chart.png" the dot is found, index moves past it and ext is "png";
                ' for "C:\out\chart" there is no dot, so ".emf" is appended and index = old length
                ' + 1 lands just after the new dot, giving "emf".
                Dim index As Integer = path.LastIndexOf("."c)
                If (index < 0) Then
                    index = path.Length + 1
                    path = path & ".emf"
                Else
                    index = index + 1
                End If
                Dim ext As String = path.Substring(index)
                Dim format As System.Drawing.Imaging.ImageFormat = Nothing
                Select Case (ext.ToLowerInvariant())
                    Case "emf"
                        format = System.Drawing.Imaging.ImageFormat.Emf
                        ' Emf is written here by the chart itself, which is why the GDI+ save
                        ' below excludes it.
                        Me.chartSpaceUtilization.SaveImage(path, format)
                    Case "bmp"
                        format = System.Drawing.Imaging.ImageFormat.Bmp
                    Case "gif"
                        format = System.Drawing.Imaging.ImageFormat.Gif
                    Case "jpeg", "jpg"
                        format = System.Drawing.Imaging.ImageFormat.Jpeg
                    Case "png"
                        format = System.Drawing.Imaging.ImageFormat.Png
                    ' An unrecognized extension returns without saving and without updating
                    ' lastFilterIndex; the Finally block still disposes the dialog.
                    Case Else
                        ' This is a bad filename
                        Return
                End Select
                ' Update the last selected filtered index.
                lastFilterIndex = saveDlg.FilterIndex
                ' The gdiplus save methods are not supported for 
                ' "exotic" images like emf and ico.
                If (Not format.Equals(System.Drawing.Imaging.ImageFormat.Emf)) Then
                    ' Bmp, gif, jpeg and png go through an image taken from the chart, which is
                    ' disposed after saving.
                    Dim img As System.Drawing.Image = chartSpaceUtilization.GetImage()
                    img.Save(path, format)
                    img.Dispose()
                End If
            End If
        Catch ex As Exception
            W_Language.W_MSG_Error(ex.ToString)
        Finally
            saveDlg.Dispose()
        End Try
    End Sub

End Class
