' Shows all customers in a grid with a checkbox per row and saves those checkboxes back as open or
' closed. On load the grid is bound to the customer table. On save each row becomes a
' clsCloseCustomer, and the whole list is written in one call, after which the form closes.
Imports WMS_STD_Master.W_Language
Public Class frmCloseCustomer
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmCloseCustomer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Only the designer-defined columns appear, so query columns show only where a grid
            ' column is set to them.
            dgvCustomer.AutoGenerateColumns = False
            GetdataCustomer()

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Public Sub GetdataCustomer()
        Try
            Dim pCloseCustomer As New clsCloseCustomer
            dgvCustomer.DataSource = pCloseCustomer.GetCustomer()
        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim pCloseCustomer As New clsCloseCustomer
            Dim pListCloseCustomer As New List(Of clsCloseCustomer)
            With dgvCustomer
                For i As Integer = 0 To .Rows.Count - 1
                    pCloseCustomer = New clsCloseCustomer
                    pCloseCustomer.Customer_Index = CStr(.Rows(i).Cells("col_Customer_Index").Value)
                    ' Unchecked (0) is saved as status_id -1 and checked as 0. Every row is
                    ' written, so a checked customer whose status_id was any other value is saved
                    ' as 0.
                    If .Rows(i).Cells("col_Check").Value = 0 Then
                        pCloseCustomer.Status = CInt("-1")
                    Else
                        pCloseCustomer.Status = CInt("0")
                    End If

                    pListCloseCustomer.Add(pCloseCustomer)
                Next
            End With
            ' Any instance can run the update, since it uses only the list. With no rows, the
            ' first instance runs an empty update and the form still closes. On an error the form
            ' stays open and shows the message.
            If pCloseCustomer.UpdateCloseCustomer(pListCloseCustomer) = True Then
                Me.Close()
            End If

        Catch ex As Exception
            W_MSG_Error(ex.Message)
        End Try
    End Sub
End Class
