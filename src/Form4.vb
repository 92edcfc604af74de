Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    Public yobiok As Boolean
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView

    Private Sub Button116_Click(sender As Object, e As EventArgs) Handles Button116.Click, Button114.Click
        Dim hantei As Boolean = 空白確認()
        If hantei = False Then
            MessageBox.Show("空白があります。", "確認")
            Exit Sub
        End If

        ' Grid rows 2 to 29 map to i 1 to 28. The eight groups start five columns apart, and each
        ' reads four columns. For example, group 3 with k=2 reads column 13.
        For k = 1 To 4
            For i = 1 To 28
                Form1.grade1(1, i, k) = DataGridView1.Rows(i + 1).Cells(k + 1).Value
                Form1.grade1(2, i, k) = DataGridView1.Rows(i + 1).Cells(k + 6).Value
                Form1.grade1(3, i, k) = DataGridView1.Rows(i + 1).Cells(k + 11).Value
                Form1.grade1(4, i, k) = DataGridView1.Rows(i + 1).Cells(k + 16).Value
                Form1.grade1(5, i, k) = DataGridView1.Rows(i + 1).Cells(k + 21).Value
                Form1.grade1(6, i, k) = DataGridView1.Rows(i + 1).Cells(k + 26).Value
                Form1.grade1(7, i, k) = DataGridView1.Rows(i + 1).Cells(k + 31).Value
                Form1.grade1(8, i, k) = DataGridView1.Rows(i + 1).Cells(k + 36).Value
            Next
        Next
        ' Both flags are set only after a complete copy, because a blank exits earlier.
        yobiok = True
        Form1.yobiokf4 = True

        If yobiok And Form1.yobiokf5 And Form1.yobiokf6 Then Form1.GroupBox2.BackColor = Color.LightBlue
        MessageBox.Show("データをgrade1配列に反映しました。" & System.Environment.NewLine & "データは保存していません。")
    End Sub

    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        yobiok = GradeTable.作成(Me, 1)
        Form1.yobiokf4 = yobiok
    End Sub

    Private Function 空白確認() As Boolean
        Return GradeTable.空白確認(DataGridView1)
    End Function

End Class
