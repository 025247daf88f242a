''' <summary>
''' Builds forty numbered text boxes on load and prints their texts as a 5 by 8 label sheet. Each
''' loading pass starts at 1, 6, ..., 36 and places five boxes 100 pixels apart across and 10 times
''' that start down, so slots 1 to 40 of myLabels fill row by row and slot 0 stays empty. Printing
''' walks slots 1 to 40 in that same row-major order, centring each text in its cell (850 / 5 = 170
''' wide, first centre at 85). The grid is drawn only while 5 times 8 equals the array's upper bound
''' of 40; otherwise one error text is centred on the page.
''' </summary>
Public Class frmPRINT
#Region " Variables and Arrays "
    Dim myLabels(40) As Control
    Dim myLabel(40) As Control
#End Region

#Region " Button Print Subs "
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        PrintPreviewDialog1.Document = pdLABELS
        PrintPreviewDialog1.ShowDialog()
    End Sub
#End Region
    Private Sub frmPRINT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        E40()
    End Sub
#Region " Loading eLabels "
    Private Sub E40()
        Dim loop1 As Integer
        For loop1 = 1 To 40 Step 5

            'load 5, 60 x 13 textboxes (actual size will be automatically adjusted) at 10 Y at self location 
            myLabels(loop1) = New TextBox
            myLabels(loop1).Width = 60
            myLabels(loop1).Location = New Point(20, 10 * loop1)
            myLabels(loop1).Text = loop1
            Me.Controls.Add(myLabels(loop1))
            myLabels(loop1 + 1) = New TextBox
            myLabels(loop1 + 1).Width = 60
            myLabels(loop1 + 1).Location = New Point(120, 10 * loop1)
            myLabels(loop1 + 1).Text = loop1 + 1
            Me.Controls.Add(myLabels(loop1 + 1))
            myLabels(loop1 + 2) = New TextBox
            myLabels(loop1 + 2).Width = 60
            myLabels(loop1 + 2).Location = New Point(220, 10 * loop1)
            myLabels(loop1 + 2).Text = loop1 + 2
            Me.Controls.Add(myLabels(loop1 + 2))
            myLabels(loop1 + 3) = New TextBox
            myLabels(loop1 + 3).Width = 60
            myLabels(loop1 + 3).Location = New Point(320, 10 * loop1)
            myLabels(loop1 + 3).Text = loop1 + 3
            Me.Controls.Add(myLabels(loop1 + 3))
            myLabels(loop1 + 4) = New TextBox
            myLabels(loop1 + 4).Width = 60
            myLabels(loop1 + 4).Location = New Point(420, 10 * loop1)
            myLabels(loop1 + 4).Text = loop1 + 4
            Me.Controls.Add(myLabels(loop1 + 4))
        Next
    End Sub
#End Region
    Private Sub pdLABELS_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdLABELS.PrintPage
        Dim fFont As New Font("Arial", 25, FontStyle.Regular)
        Dim iLabelsPerPageX As Integer
        Dim iLabelsPerPageY As Integer
        Dim h As Integer
        Dim w As Integer
        Dim iLabelHeight As Integer
        Dim iLabelWidth As Integer
        Dim sf As New StringFormat()
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center

        iLabelsPerPageX = 5
        iLabelsPerPageY = 8

        w = pdLABELS.DefaultPageSettings.PaperSize.Width
        h = pdLABELS.DefaultPageSettings.PaperSize.Height
        iLabelWidth = w / iLabelsPerPageX
        iLabelHeight = h / iLabelsPerPageY

        If iLabelsPerPageX * iLabelsPerPageY = myLabels.GetUpperBound(0) Then
            Dim iControlCount As Integer = 1
            For y As Integer = 1 To iLabelsPerPageY
                For x As Integer = 1 To iLabelsPerPageX
                    e.Graphics.DrawString(myLabels(iControlCount).Text, fFont, Brushes.Black, (x * iLabelWidth - iLabelWidth / 2), (y * iLabelHeight - iLabelHeight / 2), sf)
                    iControlCount += 1
                Next
            Next

        Else

            e.Graphics.DrawString("Errore!", fFont, Brushes.Black, (w / 2), (h / 2), sf)
        End If
        fFont.Dispose()
        sf.Dispose()
    End Sub

End Class
