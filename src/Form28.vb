''' <summary>
''' On load, pictures Form16's grid with atai3 pixels of white above and atai4 below.
''' </summary>
Public Class Form28
    Private Sub Form28_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PictureBox1.Image = Form19.表画像(Form16.DataGridView1, Form1.atai3, Form1.atai4)
    End Sub
End Class
