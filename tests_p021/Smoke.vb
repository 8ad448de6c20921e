Imports WMS_STD_RENLARIA_Packing
<Collection("Database")>
Public Class Smoke
    <Fact>
    Public Sub OpenForms()
        Dim errs As New List(Of String)
        For Each t In {GetType(frmPackingView), GetType(frmPacking), GetType(frmPacking_V2), GetType(frmPackingToOrder_popup), GetType(frmPacking_ReversStatus), GetType(frmPackingToOrder2), GetType(WMS_STD_CONFIGURATION.frmConfigPacking)}
            Try
                Using f = CType(Activator.CreateInstance(t), Form)
                    f.Show()
                    Application.DoEvents()
                    f.Close()
                End Using
            Catch ex As Exception
                errs.Add(t.Name & ": " & ex.ToString().Substring(0, Math.Min(600, ex.ToString().Length)))
            End Try
        Next
        Try
            Using f As New frmPackingToOrder(frmPackingToOrder.enuOperation_Type.ADDNEW)
                f.Show() : Application.DoEvents() : f.Close()
            End Using
        Catch ex As Exception
            errs.Add("frmPackingToOrder: " & ex.ToString().Substring(0, Math.Min(600, ex.ToString().Length)))
        End Try
        Assert.True(errs.Count = 0, String.Join(vbLf & vbLf, errs))
    End Sub
End Class
