Imports System.Windows.Forms
Public Class SmokeForms
    Implements IClassFixture(Of DatabaseFixture)
    Private Shared Messages As New List(Of String)
    Private Shared Sub Tick(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name.Contains("MessageBox") Then
                Dim texts = String.Join(" | ", f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) x.Name & "=" & CStr(x.GetValue(f))))
                Messages.Add(f.Text & ": " & texts)
                f.Close()
            End If
        Next
    End Sub
    <Fact>
    Public Sub OpenMenuForms()
        W_Module.WV_UserName = "admin"
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, AddressOf Tick
        t.Start()
        Dim report As New List(Of String)
        For Each ty In New Type() {GetType(BelvaLia.frmInvoiceView), GetType(BelvaLia.frmPaymentHistory), GetType(BelvaLia.frmServiceCharge_Config), GetType(BelvaLia.frmServiceCharge_Main), GetType(BelvaLia.frmInvoieSummary), GetType(BelvaLia.frmMemoView), GetType(BelvaLia.frmInvoice), GetType(BelvaLia.frmMemoMain)}
            Messages.Clear()
            Try
                Dim f = CType(Activator.CreateInstance(ty), Form)
                f.Show()
                Application.DoEvents()
                f.Close()
            Catch ex As Exception
                Messages.Add("EXC " & ex.ToString().Split(Chr(10))(0))
            End Try
            report.Add(ty.Name & " => " & String.Join(" // ", Messages))
        Next
        t.Stop()
        IO.File.WriteAllLines("/tmp/smoke19.txt", report)
    End Sub
End Class
