' Lets the user edit a timetable grid built by GradeTable.作成, then either button copies 28 rows
' across 4 column groups into Form1.grade2 once GradeTable.空白確認 reports no blanks. It marks this
' form ready in both its own flag and Form1's, and nothing is saved.
Partial Public Class Form5
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView

    Public yobiok As Boolean

    Private Sub Button116_Click(sender As Object, e As EventArgs) Handles Button116.Click, Button114.Click
        Dim t As Boolean
        t = 空白確認()

        If t = False Then
            MessageBox.Show("空白があります。", "確認")
            Exit Sub
        End If

        '-------------------------
        Dim j As Integer
        For j = 1 To 4
            Dim i As Integer
            For i = 1 To 28
                ' Item i sits on grid row i+1, so rows 0 and 1 are skipped. Each of the eight
                ' fields reads a block of columns spaced five apart: for i=1 and j=2 it reads row
                ' 2, columns 3, 8, 13 and so on up to 38.
                Form1.grade2(1, i, j) = DataGridView1.Rows(i + 1).Cells(j + 1).Value  'j 曜日
                Form1.grade2(2, i, j) = DataGridView1.Rows(i + 1).Cells(j + 6).Value  'j+5 1限目クラス
                Form1.grade2(3, i, j) = DataGridView1.Rows(i + 1).Cells(j + 11).Value  'j+10 1限目科目
                Form1.grade2(4, i, j) = DataGridView1.Rows(i + 1).Cells(j + 16).Value  'j+15 1限目教員
                Form1.grade2(5, i, j) = DataGridView1.Rows(i + 1).Cells(j + 21).Value  'j+21 1限目教室
                Form1.grade2(6, i, j) = DataGridView1.Rows(i + 1).Cells(j + 26).Value  'j+26 2限目クラス
                Form1.grade2(7, i, j) = DataGridView1.Rows(i + 1).Cells(j + 31).Value  'j+31 2限目科目
                Form1.grade2(8, i, j) = DataGridView1.Rows(i + 1).Cells(j + 36).Value  'j+36 2限目教室
            Next
        Next

        yobiok = True
        Form1.yobiokf5 = True

        ' GroupBox2 turns light blue only when Forms 4, 5 and 6 have all been applied.
        If yobiok = True And Form1.yobiokf4 = True And Form1.yobiokf6 = True Then
            Form1.GroupBox2.BackColor = Color.LightBlue
        End If

        MessageBox.Show("データをgrade2配列に反映しました。" + Environment.NewLine + "データは保存していません。")

    End Sub

    Private Sub Form5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The result of building the grid seeds both this form's flag and Form1's.
        yobiok = GradeTable.作成(Me, 2)
        Form1.yobiokf5 = yobiok
    End Sub

    Private Function 空白確認() As Boolean
        Return GradeTable.空白確認(DataGridView1)
    End Function

End Class
