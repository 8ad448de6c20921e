' Checks the running executable and each assembly it references against the versions stored in the
' version-control table, and shows the outcome in a grid. On load, LoadDataShow fills the grid
' through LoadDataAssemblyInfo and records in _isError whether any assembly failed or the version
' read failed. The form then closes at once when nothing is wrong and stays on screen otherwise.
' Assemblies with no stored row are inserted into the table as they are found, so later checks
' compare against them.
Imports WMS_STD_Master_Datalayer

Public Class frmVersion_Control_Assembly_Alert

#Region "variable"

    ''' <summary>
    ''' Set by LoadDataShow after each load. True means at least one Fail row or a failed version
    ''' read, and the Load handler reads it to decide whether the form stays open.
    ''' </summary>
    Private _isError As Boolean = False

#End Region

#Region " Properties "

    ''' <summary>
    ''' A value set from outside is overwritten by the next LoadDataShow.
    ''' </summary>
    Public Property isError() As Boolean
        Get
            Return _isError
        End Get
        Set(ByVal value As Boolean)
            _isError = value
        End Set
    End Property

#End Region

    Private Sub frmVersion_Control_Assembly_Alert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            grdAssemblyVersion.AutoGenerateColumns = False
            Call LoadDataShow()
            ' When every compared row passes, or rows were only inserted, the alert closes before
            ' it is seen. Otherwise Opacity is raised so the grid shows.
            If Not _isError Then
                Me.Close()
            Else
                Me.Opacity = 100
            End If

        Catch ex As Exception
            ' An exception during loading also leaves the form open, with the message shown.
            Me.Opacity = 100
            MessageBox.Show(ex.Message.ToString)
        End Try
    End Sub

    Private Sub frmVersion_Control_Assembly_Alert_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Call LoadDataShow()
            ElseIf e.Control AndAlso e.KeyCode = Keys.U Then 'version control alert.
                Dim t_Version_Control_Assembly As New WMS_STD_Master_Datalayer.tb_Version_Control_Assembly
                t_Version_Control_Assembly.DeleteVersion()
                Call LoadDataShow()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
        End Try
    End Sub

#Region "METHOD"

    ''' <summary>
    ''' Turns the Boolean result into _isError, where a False result means error, then selects the
    ''' fourth cell of the first row after sorting and focuses the grid. Exceptions pass up to the
    ''' event handler that called it.
    ''' </summary>
    Private Sub LoadDataShow()
        Try

            If LoadDataAssemblyInfo() Then
                _isError = False
            Else
                _isError = True
            End If

            ' The grid is empty when the version read failed, so selection is skipped then.
            If grdAssemblyVersion.Rows.Count > 0 Then
                '//Clear Selected Row//
                grdAssemblyVersion.Rows(0).Cells(0).Selected = False

                grdAssemblyVersion.Rows(0).Cells(3).Selected = True

                grdAssemblyVersion.Select()
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Clears and refills the grid and returns True unless some assembly differs from its stored
    ''' version. After the error message in the Else branch the function ends without a Return, so
    ''' it yields the Boolean default False, and a failed version read also counts as an error.
    ''' </summary>
    Private Function LoadDataAssemblyInfo() As Boolean
        Try
            Dim _Result As Boolean = True

            grdAssemblyVersion.Rows.Clear()

            Dim AssemblyPath As String = System.Windows.Forms.Application.ExecutablePath

            ' With no executable path nothing is checked and True is returned, so the form closes.
            If AssemblyPath = "" Then Return _Result

            Dim PE As New PeVersion


            If PE.GetVersion(AssemblyPath) Then

                Dim dtb_Assembly_Version As New DataTable

                Dim t_Version_Control_Assembly As New tb_Version_Control_Assembly
                Dim DR_Select() As DataRow
                Dim _Where As String = ""

                ' Only rows with isUse = 1 take part. A null isUse counts as not in use, so that
                ' assembly shows as missing; its existing row is not inserted again.
                t_Version_Control_Assembly.GetAllAsDataTable(" where isnull(isUse,0) = 1")
                dtb_Assembly_Version = t_Version_Control_Assembly.DataTable


                Dim AssemblyReference As List(Of AssemblyInformation) = PE.ReferenceAssembly

                Dim i_Row As Integer = 0

                Dim CurrentDAssemblyInfo As AssemblyInformation = PE.CurrentAssemblyInfo
                ' The executable's own row is added first. Its "N/A" values and Seq 9999999 stay
                ' when the table has no matching row.
                grdAssemblyVersion.Rows.Add()
                grdAssemblyVersion.Rows(i_Row).Cells("col_Result").Style.BackColor = Color.White
                grdAssemblyVersion.Rows(i_Row).Cells("col_Result").Value = "N/A"
                grdAssemblyVersion.Rows(i_Row).Cells("col_Name").Value = CurrentDAssemblyInfo.Name
                grdAssemblyVersion.Rows(i_Row).Cells("col_Version").Value = CurrentDAssemblyInfo.Version
                grdAssemblyVersion.Rows(i_Row).Cells("col_FullName").Value = CurrentDAssemblyInfo.FullName
                grdAssemblyVersion.Rows(i_Row).Cells("col_Versiondb").Value = "N/A"
                grdAssemblyVersion.Rows(i_Row).Cells("col_Seq").Value = 9999999

                ' With an empty table, or no row of that name, the assembly is inserted with its
                ' current version and its row keeps N/A, so it counts as neither pass nor fail.
                If dtb_Assembly_Version.Rows.Count > 0 Then

                    _Where = "Assembly_Name='" & CurrentDAssemblyInfo.Name & "'"

                    DR_Select = dtb_Assembly_Version.Select(_Where)

                    If DR_Select.Length > 0 Then

                        grdAssemblyVersion.Rows(i_Row).Cells("col_Versiondb").Value = DR_Select(0).Item("Version").ToString
                        grdAssemblyVersion.Rows(i_Row).Cells("col_Seq").Value = (DR_Select(0).Item("Seq"))

                        If grdAssemblyVersion.Rows(i_Row).Cells("col_Version").Value = DR_Select(0).Item("Version").ToString Then
                            grdAssemblyVersion.Rows(i_Row).Cells("col_Result").Style.BackColor = Color.Yellow
                            grdAssemblyVersion.Rows(i_Row).Cells("col_Result").Value = "Pass"
                        Else
                            grdAssemblyVersion.Rows(i_Row).Cells("col_Result").Style.BackColor = Color.Red
                            grdAssemblyVersion.Rows(i_Row).Cells("col_Result").Value = "Fail"
                            _Result = False
                        End If

                    Else
                        'Insert Record.//
                        t_Version_Control_Assembly.Insert_Version_Control_Assembly(CurrentDAssemblyInfo.Name, CurrentDAssemblyInfo.Version)
                    End If

                Else
                    'Insert Record.//
                    t_Version_Control_Assembly.Insert_Version_Control_Assembly(CurrentDAssemblyInfo.Name, CurrentDAssemblyInfo.Version)
                End If

                ' Each referenced assembly gets its own row after the executable's and is checked
                ' the same way. i_Row holds the index of the row just added.
                For j As Integer = 0 To AssemblyReference.Count - 1

                    i_Row += 1

                    grdAssemblyVersion.Rows.Add()
                    grdAssemblyVersion.Rows(i_Row).Cells("col_Result").Style.BackColor = Color.White
                    grdAssemblyVersion.Rows(i_Row).Cells("col_Result").Value = "N/A"
                    grdAssemblyVersion.Rows(i_Row).Cells("col_Name").Value = AssemblyReference(j).Name
                    grdAssemblyVersion.Rows(i_Row).Cells("col_Version").Value = AssemblyReference(j).Version
                    grdAssemblyVersion.Rows(i_Row).Cells("col_FullName").Value = AssemblyReference(j).FullName
                    grdAssemblyVersion.Rows(i_Row).Cells("col_Version").Value = AssemblyReference(j).Version
                    grdAssemblyVersion.Rows(i_Row).Cells("col_Versiondb").Value = "N/A"
                    grdAssemblyVersion.Rows(i_Row).Cells("col_Seq").Value = 9999999

                    If dtb_Assembly_Version.Rows.Count > 0 Then

                        _Where = "Assembly_Name='" & AssemblyReference(j).Name & "'"

                        DR_Select = dtb_Assembly_Version.Select(_Where)

                        If DR_Select.Length > 0 Then

                            grdAssemblyVersion.Rows(i_Row).Cells("col_Versiondb").Value = DR_Select(0).Item("Version").ToString
                            grdAssemblyVersion.Rows(i_Row).Cells("col_Seq").Value = (DR_Select(0).Item("Seq"))

                            If grdAssemblyVersion.Rows(i_Row).Cells("col_Version").Value = DR_Select(0).Item("Version").ToString Then
                                grdAssemblyVersion.Rows(i_Row).Cells("col_Result").Style.BackColor = Color.Yellow
                                grdAssemblyVersion.Rows(i_Row).Cells("col_Result").Value = "Pass"
                            Else
                                grdAssemblyVersion.Rows(i_Row).Cells("col_Result").Style.BackColor = Color.Red
                                grdAssemblyVersion.Rows(i_Row).Cells("col_Result").Value = "Fail"
                                _Result = False
                            End If

                        Else
                            'Insert Record.//
                            t_Version_Control_Assembly.Insert_Version_Control_Assembly(AssemblyReference(j).Name, AssemblyReference(j).Version)
                        End If

                    Else
                        'Insert Record.//
                        t_Version_Control_Assembly.Insert_Version_Control_Assembly(AssemblyReference(j).Name, AssemblyReference(j).Version)
                    End If

                Next

                grdAssemblyVersion.CommitEdit(DataGridViewDataErrorContexts.Commit)
                grdAssemblyVersion.Columns("col_Seq").ValueType = GetType(Integer)
                ' Sorting on Seq puts matched rows in their stored Seq order. As long as stored
                ' Seq values are below 9999999, the unmatched rows end up at the bottom.
                grdAssemblyVersion.Sort(grdAssemblyVersion.Columns("col_Seq"), System.ComponentModel.ListSortDirection.Ascending)
                Return _Result

            Else
                ' Nothing is added to the grid on this path, so it stays cleared.
                MessageBox.Show(PE.ErrorMessage, "Error")
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

 
End Class
