' Builds a grid of forty numbered text boxes when the form loads, and prints the text of the first
' fifteen on one page when the print button is clicked. E40 fills the shared MyControllo array
' that PrintText later reads. Each printed row takes five boxes in array order and places them
' left to right on a fixed line.
Imports System
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Public Class Form1
    ''' <summary>
    ''' Slots 1 to 40 hold the boxes, and slot 0 stays empty because E40 starts counting at 1.
    ''' </summary>
    Dim MyControllo(40) As Control
    Dim PrintPageSettings As New PageSettings

    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        Dim doc As New PrintDocument
        ' PrintText never sets HasMorePages, so the job prints a single page.
        AddHandler doc.PrintPage, AddressOf PrintText
        doc.Print()
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        E40()
    End Sub

    Private Sub PrintText(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        ' In millimetre units, the 35 and the row heights of 15, 30 and 45 below are all
        ' millimetres.
        ev.Graphics.PageUnit = GraphicsUnit.Millimeter
        Dim font As Font = New Font("Arial", 10, FontStyle.Regular)
        Dim k, c As Integer
        Dim z As Single
        Dim spX As Integer


        ' Only k values of 5, 10 and 15 draw anything, which gives rows for boxes 1–5, 6–10 and
        ' 11–15.
        For k = 1 To 39 Step 1
            If k = 5 Then
                For c = 1 To 5 Step 1
                    z = ev.Graphics.MeasureString(MyControllo(c).Text, font).Width

                    ' Each step moves right by 35 minus half the text width from the last x,
                    ' rounded to whole millimetres. With a width of 4, x goes to 33 and then 66.
                    spX = (35 - z / 2) + spX


                    MsgBox(z)

                    Dim drawPoint1 As Point = New Point(spX, 15)

                    ev.Graphics.DrawString(MyControllo(c).Text, font, Brushes.Blue, drawPoint1)

                Next c
            End If
            ' Resetting x here makes the next row start again from the left.
            spX = 0
            If k = 10 Then
                For c = 6 To 10 Step 1
                    z = ev.Graphics.MeasureString(MyControllo(c).Text, font).Width

                    spX = (35 - z / 2) + spX

                    Dim drawPoint2 As Point = New Point(spX, 30)

                    ev.Graphics.DrawString(MyControllo(c).Text, font, Brushes.Blue, drawPoint2)

                Next c
            End If
            spX = 0
            If k = 15 Then
                For c = 11 To 15 Step 1
                    z = ev.Graphics.MeasureString(MyControllo(c).Text, font).Width

                    spX = (35 - z / 2) + spX

                    Dim drawPoint3 As Point = New Point(spX, 45)

                    ev.Graphics.DrawString(MyControllo(c).Text, font, Brushes.Blue, drawPoint3)

                Next c
            End If


        Next k
        font.Dispose()
    End Sub

    Private Sub E40()
        Dim i As Integer

        ' Each pass makes one row of five, so i takes the values 1, 6, …, 36 and the last box
        ' lands in slot 40. Rows sit 50 pixels apart because y is 10 times i.
        For i = 1 To 40 Step 5
            MyControllo(i) = New TextBox
            MyControllo(i).Width = 60
            MyControllo(i).Location = New Point(20, 10 * i)
            ' Each box shows its own slot number.
            MyControllo(i).Text = CType(i, String)
            Controls.Add(MyControllo(i))

            MyControllo(i + 1) = New TextBox
            MyControllo(i + 1).Width = 60
            MyControllo(i + 1).Location = New Point(100, 10 * i)
            MyControllo(i + 1).Text = CType(i + 1, String)
            Controls.Add(MyControllo(i + 1))

            MyControllo(i + 2) = New TextBox
            MyControllo(i + 2).Width = 60
            MyControllo(i + 2).Location = New Point(200, 10 * i)
            MyControllo(i + 2).Text = CType(i + 2, String)
            Controls.Add(MyControllo(i + 2))

            MyControllo(i + 3) = New TextBox
            MyControllo(i + 3).Width = 60
            MyControllo(i + 3).Location = New Point(300, 10 * i)
            MyControllo(i + 3).Text = CType(i + 3, String)
            Controls.Add(MyControllo(i + 3))

            MyControllo(i + 4) = New TextBox
            MyControllo(i + 4).Width = 60
            MyControllo(i + 4).Location = New Point(400, 10 * i)
            MyControllo(i + 4).Text = CType(i + 4, String)

            Controls.Add(MyControllo(i + 4))

        Next i

    End Sub
End Class
