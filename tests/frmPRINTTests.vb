''' <summary>
''' Fills frmPRINT's text boxes, previews pdLABELS and checks a 5 by 8 grid: field n sits at column
''' (n-1) mod 5, row (n-1) \ 5, so field 12 is cell (1, 2). Emptied field 7 must print nothing.
''' Every other field must be centred and, apart from field 12, less than half its width.
''' </summary>
Public Class frmPRINTTests
    <Fact>
    Public Sub PreviewCentresEachFieldInItsCellLeftToRightThenDown()
        Using f As New WindowsApplication1.frmPRINT()
            f.Show()
            Dim fields As List(Of TextBox) = f.Controls.OfType(Of TextBox)().ToList()
            fields(12 - 1).Text = "Etichetta"
            fields(7 - 1).Text = ""
            Dim page As Bitmap = Preview(f.pdLABELS)
            Dim labelWidth As Integer = Ink(page, 5, 8, 1, 2).Width
            For field As Integer = 1 To 40
                Dim c As Integer = (field - 1) Mod 5, r As Integer = (field - 1) \ 5
                If field = 7 Then
                    Assert.True(Ink(page, 5, 8, c, r).IsEmpty)
                Else
                    AssertCentred(page, 5, 8, c, r)
                    If field <> 12 Then Assert.True(Ink(page, 5, 8, c, r).Width * 2 < labelWidth)
                End If
            Next
        End Using
    End Sub
End Class
