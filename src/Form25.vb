Public Class Form25
    Private Sub Form25_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.Text = Form1.atai1.ToString
        TextBox2.Text = Form1.atai2.ToString
        TextBox3.Text = Form1.atai3.ToString
        TextBox4.Text = Form1.atai4.ToString
        ComboBox1.SelectedIndex = Form1.mode - 1
    End Sub

    ''' <summary>
    ''' When Form18.ミス確認 accepts the four boxes, Form18's grid is built again in the chosen
    ''' layout and Form19 takes its picture again.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form18.ミス確認()
        If Form18.handan Then
            Form1.mode = ComboBox1.SelectedIndex + 1
            Form18.画面初期化()
            Form18.画面作成()
            Form19.画像作成()
        End If
    End Sub
End Class
