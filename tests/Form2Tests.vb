<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form2Tests
    Private Function Opened() As WindowsApplication1.Form2
        Dim f As New WindowsApplication1.Form2()
        f.Show()
        ' Pumps pending window messages so the form is fully shown before a test touches it.
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Simulates typing into cell (c, r) by making it current, setting the editing control's text
    ''' and committing with EndEdit, so the grid's edit events fire as for a user.
    ''' </summary>
    Private Sub Type(ByVal f As WindowsApplication1.Form2, ByVal c As Integer, ByVal r As Integer, ByVal text As String)
        f.DataGridView1.CurrentCell = f.DataGridView1.Item(c, r)
        f.DataGridView1.BeginEdit(True)
        f.DataGridView1.EditingControl.Text = text
        f.DataGridView1.EndEdit()
    End Sub

    <Fact>
    Public Sub OpensWithOneColumnAndOneRow()
        Using f = Opened()
            Assert.Equal(1, f.DataGridView1.ColumnCount)
            Assert.Equal(1, f.DataGridView1.RowCount)
            Assert.Equal(1D, f.nudROW.Value)
            Assert.Equal(1D, f.nudCOL.Value)
        End Using
    End Sub

    <Fact>
    Public Sub RowsFollowTheSpinnerAndLoweringItRemovesTheCurrentRow()
        Using f = Opened()
            f.nudROW.UpButton()
            f.nudROW.UpButton()
            Assert.Equal(3, f.DataGridView1.RowCount)
            f.DataGridView1.Refresh()
            Application.DoEvents()
            For Each row As DataGridViewRow In f.DataGridView1.Rows
                ' After the refresh and message pump, each of the three rows must take a third of
                ' the grid height.
                Assert.Equal(CInt(f.DataGridView1.Height / 3), row.Height)
            Next
            Type(f, 0, 0, "a")
            Type(f, 0, 1, "b")
            Type(f, 0, 2, "c")
            ' Row 1 is made current, so lowering the spinner must remove it and leave "a" above
            ' "c".
            f.DataGridView1.CurrentCell = f.DataGridView1.Item(0, 1)
            f.nudROW.DownButton()
            Assert.Equal(2, f.DataGridView1.RowCount)
            Assert.Equal("a", f.DataGridView1.Item(0, 0).Value)
            Assert.Equal("c", f.DataGridView1.Item(0, 1).Value)
        End Using
    End Sub

    <Fact>
    Public Sub ColumnsFollowTheSpinner()
        Using f = Opened()
            f.nudCOL.UpButton()
            f.nudCOL.UpButton()
            Assert.Equal(3, f.DataGridView1.ColumnCount)
            f.nudCOL.DownButton()
            Assert.Equal(2, f.DataGridView1.ColumnCount)
        End Using
    End Sub

    <Fact>
    Public Sub RowsAndSheetUseTheChosenFont()
        Using f = Opened()
            Type(f, 0, 0, "Ciao")
            ' Baseline height of the ink for "Ciao" on the one-cell sheet, taken before the font
            ' changes.
            Dim before As Rectangle = Ink(Preview(f.pdLABELS), 1, 1, 0, 0)
            f.FontDialog1.Font = New Font("Arial", 36)
            f.DataGridView1.Refresh()
            Application.DoEvents()
            Assert.Same(f.FontDialog1.Font, f.DataGridView1.Rows(0).DefaultCellStyle.Font)
            ' With the 36-point font the printed text must be more than twice as tall as the
            ' baseline.
            Assert.True(Ink(Preview(f.pdLABELS), 1, 1, 0, 0).Height > 2 * before.Height)
        End Using
    End Sub

    <Fact>
    Public Sub PreviewCentresEachTypedTextInItsCellAndLeavesAnEmptyCellBlank()
        Using f = Opened()
            f.nudCOL.UpButton()
            f.nudCOL.UpButton()
            f.nudROW.UpButton()
            Type(f, 0, 0, "Uno")
            Type(f, 2, 0, "Tre")
            Type(f, 0, 1, "Quattro")
            Type(f, 1, 1, "Cinque")
            Type(f, 2, 1, "Sei")
            Dim page As Bitmap = Preview(f.pdLABELS)
            ' Cell (1, 0) was never typed into, so that part of the 3 by 2 preview must have no
            ' dark pixels.
            Assert.True(Ink(page, 3, 2, 1, 0).IsEmpty)
            ' Every typed cell must have its ink centred within 8 pixels of the cell's centre.
            For Each cell In {New Point(0, 0), New Point(2, 0), New Point(0, 1), New Point(1, 1), New Point(2, 1)}
                AssertCentred(page, 3, 2, cell.X, cell.Y)
            Next
        End Using
    End Sub
End Class
