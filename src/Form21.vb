''' <summary>
''' On load, shows Form26's grid as a margin-free picture, headers and ID column cut away.
''' </summary>
Public Class Form21
    Private Sub Form21_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PictureBox1.Image = Form19.表画像(Form26.DataGridView1, 0, 0)
    End Sub
End Class
