''' <summary>
''' Lets the user shape a grid of label texts and print it as one page of evenly spaced labels. The
''' column spinner adds a column when its value exceeds the column count minus one, otherwise it
''' drops the last column. The row spinner acts only once a column exists: it adds a row, or removes
''' the current row unless that is the uncommitted new row. Each row is painted at grid height
''' divided by the row spinner (300 / 5 = 60) in the FontDialog1 font. Printing splits the paper
''' into one cell per grid cell and centres each value in its cell.
''' </summary>
Public Class Form2
    Dim nCol As Integer = 1
    Dim nRow As Integer = 1
    Private Sub nudCOL_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudCOL.ValueChanged
        nCol = Me.DataGridView1.ColumnCount - 1
        If nudCOL.Value > nCol Then
            Me.DataGridView1.Columns.Add("Column" + nudCOL.Value.ToString(), "Colonna " + nudCOL.Value.ToString)
        Else
            Me.DataGridView1.Columns.RemoveAt(Me.DataGridView1.ColumnCount - 1)
        End If
    End Sub

    Private Sub nudROW_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudROW.ValueChanged
        If Me.DataGridView1.ColumnCount > 0 Then

            nRow = Me.DataGridView1.RowCount - 1

            If nudROW.Value > nRow Then
                Me.DataGridView1.Rows.Add(1)
                Me.DataGridView1.Rows(0).Selected = True
            Else
                If Not (Me.DataGridView1.CurrentRow.IsNewRow) Then
                    Me.DataGridView1.Rows.Remove(Me.DataGridView1.CurrentRow)
                End If
            End If
        End If
    End Sub

    Private Sub btnFONT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFONT.Click
        FontDialog1.ShowDialog()
    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.DataGridView1.Rows.Add(1)
    End Sub

    Private Sub DataGridView1_RowPrePaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles DataGridView1.RowPrePaint
        Me.DataGridView1.Rows(e.RowIndex).Height = CInt(Me.DataGridView1.Height / nudROW.Value)
        Me.DataGridView1.Rows(e.RowIndex).DefaultCellStyle.Font = FontDialog1.Font
    End Sub

    Private Sub pdLABELS_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdLABELS.PrintPage
        Dim nCOLS As Integer = DataGridView1.ColumnCount
        Dim nROWS As Integer = DataGridView1.RowCount
        Dim h As Integer
        Dim w As Integer
        Dim iLabelHeight As Integer
        Dim iLabelWidth As Integer
        Dim sf As New StringFormat()
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center

        w = pdLABELS.DefaultPageSettings.PaperSize.Width
        h = pdLABELS.DefaultPageSettings.PaperSize.Height
        iLabelWidth = CInt(w / nCOLS)
        iLabelHeight = CInt(h / nROWS)

        For c As Integer = 0 To nCOLS - 1
            For r As Integer = 0 To nROWS - 1
                e.Graphics.DrawString(DataGridView1.Item(c, r).Value, FontDialog1.Font, Brushes.Black, (((c + 1) * iLabelWidth) - (iLabelWidth / 2)), (((r + 1) * iLabelHeight) - (iLabelHeight / 2)), sf)
            Next
        Next
        sf.Dispose()
    End Sub

    Private Sub btnPREWIEV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPREWIEV.Click
        PrintPreviewDialog1.Document = pdLABELS
        PrintPreviewDialog1.ShowDialog()
    End Sub
End Class
