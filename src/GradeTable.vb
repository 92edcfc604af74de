''' <summary>
''' The code Form4, Form5 and Form6 (grades 1 to 3) share. Their grid has the ID column and 40
''' columns: class c's block is a label column (5c-4), then 教科, 教室, 教師1 and 教師2 (5c-3 to
''' 5c). Row 0 holds the class names, row 1 the field names, rows 2 to 29 the 28 entries, as each
''' form's Button116_Click reads them.
''' </summary>
Module GradeTable

    'コピー範囲の一時記憶（行, 列）
    Private 写し(-1, -1) As Object

    ''' <summary>
    ''' Load of grade g's form: builds the grid, names the palette, joins the buttons, then reads
    ''' Data\grade{g}-base.txt when it exists and applies it as Button116 does, with no message.
    ''' True when it was applied.
    ''' </summary>
    Public Function 作成(f As Form, g As Integer) As Boolean
        Dim grid As DataGridView = f.Controls("DataGridView1")
        Dim t As New DataTable
        t.Columns.Add("ID")
        For c = 1 To 40
            t.Columns.Add(c.ToString)
        Next
        For r = 1 To 30
            t.Rows.Add(r)
        Next
        grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        grid.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        grid.DataSource = t
        grid.RowHeadersVisible = False

        ' Label columns are narrow; a thick line closes the ID column and each class block.
        For c = 0 To 40
            grid.Columns(c).Width = If(c Mod 5 = 1, 10, 42)
            grid.Columns(c).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            grid.Columns(c).Resizable = DataGridViewTriState.False
            grid.Columns(c).SortMode = DataGridViewColumnSortMode.NotSortable
            If c Mod 5 = 0 Then grid.Columns(c).DividerWidth = 2
        Next
        grid.Columns(0).Width = 20
        grid.Columns(0).ReadOnly = True
        For r = 0 To 29
            grid.Rows(r).Height = If(r = 0, 15, 18)
            grid.Rows(r).Resizable = DataGridViewTriState.False
        Next
        grid.Rows(1).DividerHeight = 2

        ' Grade g's classes are Form3's TextBox(100+8(g-1)+c).
        For c = 1 To 8
            grid.Rows(0).Cells(5 * c - 3).Value = Form3.Controls("TextBox" & (92 + 8 * g + c)).Text
            For k = 1 To 4
                grid.Rows(1).Cells(5 * c - 4 + k).Value = {"教科", "教室", "教師1", "教師2"}(k - 1)
            Next
        Next

        ' Named from Form3 as Form2 names its buttons: 1-23 this grade's subjects (1年教科
        ' TextBox1-23, 2年 126-148, 3年 149-171), 25-32 this grade's classes, 33-39 rooms
        ' (TextBox24-30), 40-96 teachers (TextBox44-100, × when unnamed). Button24 stays ×.
        For n = 1 To 96
            Dim nm = Form3.Controls("TextBox" & If(n < 24, n + {0, 125, 148}(g - 1), If(n < 33, n + 68 + 8 * g, If(n < 40, n - 9, n + 4)))).Text
            If n <> 24 Then f.Controls("Button" & n).Text = If(nm = "" And n >= 40, "×", nm)
        Next

        For n = 1 To 111
            AddHandler f.Controls.Find("Button" & n, True)(0).Click, AddressOf Button1_Click
        Next
        AddHandler f.Controls.Find("Button112", True)(0).Click, AddressOf Button112_Click
        AddHandler f.Controls.Find("Button113", True)(0).Click, AddressOf Button113_Click
        AddHandler f.Controls("Button114").Click, AddressOf Button114_Click
        AddHandler f.Controls("Button115").Click, AddressOf Button115_Click
        AddHandler grid.CellMouseUp, AddressOf DataGridView1_CellMouseUp
        f.Controls("GroupBox1").Hide()

        Dim S As String = System.IO.Path.GetFullPath(".\Data\grade" & g & "-base.txt")
        If Not System.IO.File.Exists(S) Then Return False
        読込(grid, S)
        If Not 空白確認(grid) Then Return False
        Dim a = {Form1.grade1, Form1.grade2, Form1.grade3}(g - 1)
        For c = 1 To 8
            For i = 1 To 28
                For k = 1 To 4
                    a(c, i, k) = grid.Rows(i + 1).Cells(5 * c - 4 + k).Value
                Next
            Next
        Next
        Return True
    End Function

    ''' <summary>True when no cell of the four field columns in rows 2-29 is empty (× marks an unused one).</summary>
    Public Function 空白確認(grid As DataGridView) As Boolean
        For r = 2 To 29
            For c = 1 To 40
                If c Mod 5 <> 1 And grid.Rows(r).Cells(c).Value & "" = "" Then Return False
            Next
        Next
        Return True
    End Function

    Private Function 表(sender As Object) As DataGridView
        Return sender.FindForm().Controls("DataGridView1")
    End Function

    ''' <summary>Top-left cell (X column, Y row) and size of the selected rectangle.</summary>
    Private Function 範囲(grid As DataGridView) As Rectangle
        Dim cs = grid.SelectedCells.Cast(Of DataGridViewCell)()
        Dim c = cs.Min(Function(x) x.ColumnIndex)
        Dim r = cs.Min(Function(x) x.RowIndex)
        Return New Rectangle(c, r, cs.Max(Function(x) x.ColumnIndex) - c + 1, cs.Max(Function(x) x.RowIndex) - r + 1)
    End Function

    ' Palette 1-96 write their caption, Cre-1 to Cre-14 (97-110) and 反映実行 (111, in GroupBox1)
    ' the text of the TextBox(n-96) beside them, into every selected cell.
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Dim n = CInt(sender.Name.Substring(6))
        For Each c As DataGridViewCell In 表(sender).SelectedCells
            c.Value = If(n <= 96, sender.Text, sender.Parent.Controls("TextBox" & (n - 96)).Text)
        Next
    End Sub

    'コピー
    Private Sub Button112_Click(sender As Object, e As EventArgs)
        Dim grid = 表(sender)
        Dim a = 範囲(grid)
        ReDim 写し(a.Height - 1, a.Width - 1)
        For i = 0 To a.Height - 1
            For j = 0 To a.Width - 1
                写し(i, j) = grid.Rows(a.Y + i).Cells(a.X + j).Value
            Next
        Next
    End Sub

    'ペースト: the copy's top-left goes to the selection's top-left; what falls past row 29 or
    'column 40 is left out.
    Private Sub Button113_Click(sender As Object, e As EventArgs)
        Dim grid = 表(sender)
        Dim a = 範囲(grid)
        For i = 0 To Math.Min(写し.GetUpperBound(0), 29 - a.Y)
            For j = 0 To Math.Min(写し.GetUpperBound(1), 40 - a.X)
                grid.Rows(a.Y + i).Cells(a.X + j).Value = 写し(i, j)
            Next
        Next
    End Sub

    ' データ反映保存: each form's Button116_Click also handles Button114 and has run first.
    Private Sub Button114_Click(sender As Object, e As EventArgs)
        Dim grid = 表(sender)
        Try
            Dim Sr As New System.IO.StreamWriter(System.IO.Path.GetFullPath(".\Data\" & sender.Parent.Controls("TextBox16").Text), False, System.Text.Encoding.GetEncoding("utf-8"))
            Sr.Write(Now.ToString("yyyy/MM/dd HH:mm:ss") & ",")
            For r = 2 To 29
                For c = 1 To 40
                    Sr.Write(grid.Rows(r).Cells(c).Value & ",")
                Next
            Next
            Sr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "保存できませんでした。")
        End Try
    End Sub

    'データ呼込
    Private Sub Button115_Click(sender As Object, e As EventArgs)
        読込(表(sender), System.IO.Path.GetFullPath(".\Data\" & sender.Parent.Controls("TextBox16").Text))
    End Sub

    ' Field 0 is the timestamp; rows 2-29, columns 1-40 follow row by row.
    Private Sub 読込(grid As DataGridView, S As String)
        Try
            Dim S2() As String = System.IO.File.ReadAllText(S, System.Text.Encoding.GetEncoding("utf-8")).Split(","c)
            For r = 2 To 29
                For c = 1 To 40
                    grid.Rows(r).Cells(c).Value = S2((r - 2) * 40 + c)
                Next
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "呼込できませんでした。")
        End Try
    End Sub

    ' GroupBox1 appears at the selection's top-left cell, as on Form1; a selection that touches
    ' the header rows or the ID column is dropped and the box hides.
    Private Sub DataGridView1_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs)
        Dim grid As DataGridView = sender
        Dim gb = grid.FindForm().Controls("GroupBox1")
        If grid.SelectedCells.Cast(Of DataGridViewCell).Any(Function(c) c.RowIndex < 2 Or c.ColumnIndex < 1) Then grid.ClearSelection()
        gb.Visible = grid.SelectedCells.Count > 0
        If gb.Visible Then
            Dim r = grid.GetCellDisplayRectangle(範囲(grid).X, 範囲(grid).Y, False)
            gb.Location = grid.Location + New Size(r.Right, r.Bottom)
            gb.BringToFront()
        End If
    End Sub

End Module
