Imports System.Drawing.Printing

Public Class PrintDataGridViewTests

    <Fact>
    Sub PrintsEachVisibleColumnAtItsWidthOverPages()
        Dim grid As New DataGridView With {.AllowUserToAddRows = False}
        For Each c As String() In {({"a", "100"}), ({"hidden", "120"}), ({"b", "150"}), ({"c", "80"})}
            grid.Columns(grid.Columns.Add(c(0), c(0))).Width = CInt(c(1))
        Next
        grid.Columns("hidden").Visible = False
        For i As Integer = 1 To 60
            grid.Rows.Add("ABCDEFGH", "x", i.ToString(), "y")
        Next
        Dim controller As New PreviewPrintController()
        Dim document As New PrintDocument With {.PrintController = controller}
        Dim pages As Integer = 0
        AddHandler document.PrintPage, Sub(sender, e)
                                           pages += 1
                                           Dim x As Integer = e.MarginBounds.Left, y As Integer = e.MarginBounds.Top
                                           PrintDataGridView.Print(grid, True, e, x, y)
                                       End Sub
        ' The page setup dialog opens once for the job, not once a page.
        Assert.Equal(1, CloseNewForms(Sub() document.Print()))
        Assert.Equal(2, pages)

        ' The header row on the first page: one orange run per visible column, as wide as it.
        Dim page As Bitmap = CType(controller.GetPreviewPageInfo()(0).Image, Bitmap)
        Dim runs As New List(Of Integer)
        Dim y0 As Integer = Enumerable.Range(0, page.Height).Last(Function(y) Enumerable.Range(0, page.Width).Any(Function(x) page.GetPixel(x, y).ToArgb() = Color.Orange.ToArgb())) - 1
        Dim run As Integer = 0
        For x As Integer = 0 To page.Width - 1
            If page.GetPixel(x, y0).ToArgb() = Color.Orange.ToArgb() Then
                run += 1
            ElseIf run > 0 Then
                runs.Add(run) : run = 0
            End If
        Next
        Assert.Equal(3, runs.Count)
        Assert.InRange(runs(1) / runs(0), 1.44, 1.56)
        Assert.InRange(runs(2) / runs(0), 0.75, 0.85)
    End Sub

End Class
