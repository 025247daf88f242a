' Test helper: prints a document through a PreviewPrintController and reads the ink on its page.
Module Sheet
    Function Preview(ByVal doc As PrintDocument) As Bitmap
        doc.PrintController = New PreviewPrintController()
        doc.Print()
        Return CType(doc.PrintController, PreviewPrintController).GetPreviewPageInfo()(0).Image
    End Function

    ' The bounds of the dark pixels in cell (c, r) of a page split into cols x rows cells, or Rectangle.Empty.
    Function Ink(ByVal page As Bitmap, ByVal cols As Integer, ByVal rows As Integer, ByVal c As Integer, ByVal r As Integer) As Rectangle
        Dim found As Rectangle = Rectangle.Empty
        For x As Integer = c * page.Width \ cols To (c + 1) * page.Width \ cols - 1
            For y As Integer = r * page.Height \ rows To (r + 1) * page.Height \ rows - 1
                If page.GetPixel(x, y).GetBrightness() < 0.5 Then
                    found = If(found.IsEmpty, New Rectangle(x, y, 1, 1), Rectangle.Union(found, New Rectangle(x, y, 1, 1)))
                End If
            Next
        Next
        Return found
    End Function

    ' Asserts that cell (c, r) holds ink centred in it.
    Sub AssertCentred(ByVal page As Bitmap, ByVal cols As Integer, ByVal rows As Integer, ByVal c As Integer, ByVal r As Integer)
        Dim box As Rectangle = Ink(page, cols, rows, c, r)
        Assert.False(box.IsEmpty, String.Format("no ink in cell {0},{1}", c, r))
        Assert.InRange(box.Left + box.Width / 2, (c + 0.5) * page.Width / cols - 8, (c + 0.5) * page.Width / cols + 8)
        Assert.InRange(box.Top + box.Height / 2, (r + 0.5) * page.Height / rows - 8, (r + 0.5) * page.Height / rows + 8)
    End Sub
End Module
