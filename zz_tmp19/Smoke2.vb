Imports System.Windows.Forms
Public Class SmokeMemo
    Implements IClassFixture(Of DatabaseFixture)
    <Fact>
    Public Sub MemoViewSteps()
        W_Module.WV_UserName = "admin"
        Dim report As New List(Of String)
        Dim f As New BelvaLia.frmMemoView
        For Each m In New String() {"getProcessStatus", "getReportName", "getDocumentType", "SET_DEFAULT_CUSTOMER_BYUSER", "getCboServiceCharge", "GET_MemoView"}
            Dim mi = f.GetType().GetMethod(m, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
            Try
                Dim args = mi.GetParameters().Select(Function(p) If(p.ParameterType Is GetType(Integer), CObj(201), CObj(False))).ToArray()
                mi.Invoke(f, args)
                report.Add(m & " ok")
            Catch ex As Exception
                report.Add(m & " " & If(ex.InnerException, ex).ToString())
            End Try
        Next
        IO.File.WriteAllLines("/tmp/smoke19b.txt", report)
    End Sub
End Class
