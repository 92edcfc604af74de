Public Class Form19

    ''' <summary>
    ''' Picture of a grid as it is printed: the column headers and the ID column are cut off, and
    ''' top pixels of white space go above it and bottom below. The bitmap keeps the grid's width and
    ''' its height plus top and bottom, the size Form31 gives img1.
    ''' </summary>
    Public Shared Function 表画像(grid As DataGridView, top As Integer, bottom As Integer) As Bitmap
        Dim bmp As New Bitmap(grid.Width, grid.Height)
        grid.DrawToBitmap(bmp, New Rectangle(0, 0, grid.Width, grid.Height))
        Dim pic As New Bitmap(grid.Width, grid.Height + top + bottom)
        Dim g As Graphics = Graphics.FromImage(pic)
        g.FillRectangle(Brushes.White, 0, 0, pic.Width, pic.Height)
        g.DrawImage(bmp, -(grid.Columns(0).Width + grid.Columns(0).DividerWidth), top - grid.ColumnHeadersHeight)
        g.FillRectangle(Brushes.White, 0, 0, pic.Width, top) ' the header strip goes with the margin
        g.Dispose()
        bmp.Dispose()
        Return pic
    End Function

    ''' <summary>
    ''' Takes Form18's grid into PictureBox1 again. PictureBox1 keeps the size of the largest layout
    ''' (1643 wide, 559 high with 24 classes), white where the picture does not reach, so Form31's
    ''' capture of it covers img2 whole in every layout.
    ''' </summary>
    Public Sub 画像作成()
        PictureBox1.Image = 表画像(Form18.DataGridView1, 0, 0)
    End Sub

    Private Sub Form19_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        画像作成()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form25.Show()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Form31.印刷拡大()
    End Sub
End Class
