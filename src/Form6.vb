' Copies a grid of grade values into the shared Form1.grade3 array and reports readiness back to
' Form1. On load, GradeTable.作成 with argument 3 builds the grid, and its Boolean result seeds both
' this form's yobiok and Form1.yobiokf6; the button handler later sets both to True after a
' successful copy.
Partial Public Class Form6
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridView1 As DataGridView
    Public yobiok As Boolean

    Private Sub Button116_Click(sender As Object, e As EventArgs) Handles Button116.Click, Button114.Click

        Dim haks As Boolean
        ' The whole copy is refused if the blank check fails, so grade3 is never partly updated.
        haks = 空白確認()
        If haks = False Then
            MessageBox.Show("空白があります。", "確認")
            Exit Sub
        End If

        For heis = 1 To 4
            For konm = 1 To 28
                ' Each of the eight groups uses a five-column block: group 3, konm 1, heis 2 reads
                ' row 2, cell 13.
                Form1.grade3(1, konm, heis) = DataGridView1.Rows(konm + 1).Cells(heis + 1).Value
                Form1.grade3(2, konm, heis) = DataGridView1.Rows(konm + 1).Cells(heis + 6).Value
                Form1.grade3(3, konm, heis) = DataGridView1.Rows(konm + 1).Cells(heis + 11).Value
                Form1.grade3(4, konm, heis) = DataGridView1.Rows(konm + 1).Cells(heis + 16).Value
                Form1.grade3(5, konm, heis) = DataGridView1.Rows(konm + 1).Cells(heis + 21).Value
                Form1.grade3(6, konm, heis) = DataGridView1.Rows(konm + 1).Cells(heis + 26).Value
                Form1.grade3(7, konm, heis) = DataGridView1.Rows(konm + 1).Cells(heis + 31).Value
                Form1.grade3(8, konm, heis) = DataGridView1.Rows(konm + 1).Cells(heis + 36).Value
            Next
        Next

        yobiok = True
        Form1.yobiokf6 = True

        ' The group box turns light blue only once forms 4, 5 and 6 all report ready.
        If yobiok = True And Form1.yobiokf5 = True And Form1.yobiokf4 = True Then
            Form1.GroupBox2.BackColor = Color.LightBlue
        End If
        MessageBox.Show("データをgrade3配列に反映しました。" & Environment.NewLine & "データは保存していません。")

    End Sub

    Private Sub Form6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Form1.yobiokf6 mirrors whatever the table builder returns.
        yobiok = GradeTable.作成(Me, 3)
        Form1.yobiokf6 = yobiok
    End Sub

    Private Function 空白確認() As Boolean
        Return GradeTable.空白確認(DataGridView1)
    End Function

End Class
