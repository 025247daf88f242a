''' <summary>
''' Clicks Form1's print button after typing into one text box, then checks the printed result by
''' reading back a PDF that appears under the PDF folder in HOME. A timer closes and counts every
''' other form opened during the click. The new PDF's text is extracted with pdftotext and compared
''' line by line against three rows.
''' </summary>
Public Class Form1Tests
    <Fact>
    Public Sub StampaPrintsTheFirstThreeRowsToTheDefaultPrinter()
        Dim folder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        ' Only PDFs absent from this snapshot are read, so earlier output is ignored.
        Dim before As String() = If(Directory.Exists(folder), Directory.GetFiles(folder), New String() {})
        Dim boxes As New List(Of Form)
        Using f As New WindowsApplication1.Form1(), dismiss As New Timer With {.Interval = 100}
            f.Show()
            f.Controls.OfType(Of TextBox)().ToList()(8 - 1).Text = "Ciao"
            AddHandler dismiss.Tick, Sub()
                                         ' Forms already closed are kept in boxes so none is
                                         ' counted twice.
                                         For Each box As Form In Application.OpenForms.OfType(Of Form)().Where(Function(o) o IsNot f AndAlso Not boxes.Contains(o)).ToList()
                                             boxes.Add(box)
                                             box.Close()
                                         Next
                                     End Sub
            dismiss.Start()
            f.cmdStampa.PerformClick()
        End Using
        Assert.Equal(5, boxes.Count)

        Dim lines As String() = {}
        ' Polls up to 60 times, one second apart, until a new PDF yields text.
        For wait As Integer = 1 To 60
            For Each pdf As String In If(Directory.Exists(folder), Directory.GetFiles(folder, "*.pdf"), {}).Except(before)
                Using pdftotext As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    lines = pdftotext.StandardOutput.ReadToEnd().Split({ChrW(10)}, StringSplitOptions.RemoveEmptyEntries).Where(Function(l) l.Trim() <> "").ToArray()
                End Using
            Next
            If lines.Length > 0 Then Exit For
            Threading.Thread.Sleep(1000)
        Next
        ' Runs of spaces from the layout output are collapsed before comparing.
        Assert.Equal({"1 2 3 4 5", "6 7 Ciao 9 10", "11 12 13 14 15"}, lines.Select(Function(l) String.Join(" ", l.Split({" "c}, StringSplitOptions.RemoveEmptyEntries))))
    End Sub
End Class
