' Opens the printer setting form on a separate STA thread, because WinForms controls need one. The
' test reaches the form's two printer combo boxes by reflection and checks that the pallet list
' holds the installed printers and that the two lists keep separate selections. The thread is a
' background thread with a 60-second Join, so a hung form fails the test instead of keeping the
' process alive. An exception on the worker thread is stored in failure and asserted afterwards,
' because an exception there would not fail the test by itself.
Imports System.Windows.Forms

''' <summary>Part 003 (printer setting): the pallet and box printer lists the setting screen offers.</summary>
Public Class Part003Tests

    <Fact>
    Public Sub Screen_ListsTheInstalledPrinters_InTwoListsThatChooseApart()
        Dim pallet As ComboBox = Nothing, box As ComboBox = Nothing, failure As Exception = Nothing
        Dim palletChoice As Object = Nothing, boxChoice As Object = Nothing, listed As String() = Nothing
        Dim opening As New Threading.Thread(
            Sub()
                Try
                    Using frm As New SetDefaultPrinter.Form1
                        ' OnLoad is protected, so it is called through reflection. This runs the
                        ' form's load handling without showing the form.
                        GetType(Form).GetMethod("OnLoad", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {EventArgs.Empty})
                        ' The combo boxes are read as properties, with binding flags that accept
                        ' either access level.
                        pallet = CType(frm.GetType().GetProperty("ComboBox1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(frm), ComboBox)
                        box = CType(frm.GetType().GetProperty("ComboBox2", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(frm), ComboBox)
                        ' The list is captured before any rows are added, so it holds only what
                        ' the form loaded.
                        listed = CType(pallet.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("Name").ToString).ToArray()
                        ' Two printers on each list (a machine here has none installed): choosing the second
                        ' pallet printer leaves the box printer where it was.
                        For Each list In {pallet, box}
                            CType(list.DataSource, DataTable).Rows.Add("Pallet printer")
                            CType(list.DataSource, DataTable).Rows.Add("Box printer")
                        Next
                        ' The last pallet row is "Box printer" and the box list's second-to-last
                        ' row is "Pallet printer". If both lists moved together, the box choice
                        ' would also land on the last row.
                        pallet.SelectedIndex = pallet.Items.Count - 1
                        box.SelectedIndex = box.Items.Count - 2
                        palletChoice = pallet.SelectedValue
                        boxChoice = box.SelectedValue
                    End Using
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub) With {.IsBackground = True}
        opening.SetApartmentState(Threading.ApartmentState.STA)
        opening.Start()
        Assert.True(opening.Join(60000), "the printer setting screen stopped opening")
        Assert.Null(failure)
        Assert.Equal(Drawing.Printing.PrinterSettings.InstalledPrinters.Cast(Of String)().ToArray(), listed)
        Assert.Equal("Box printer", palletChoice)
        Assert.Equal("Pallet printer", boxChoice)
    End Sub

End Class
