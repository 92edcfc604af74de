''' <summary>
''' Builds a timetable grid of each of Form1.num teachers against 35 slots (five days of seven
''' periods), filled from shared arrays on Form1 when the form loads. Load creates and binds a
''' DataTable, then sizes, labels and colours the cells, shrinking text to fit and using Form1's
''' piece counts and absence marks for the backgrounds. Pressing the mouse on a slot cell pops up
''' GroupBox1 near it, with Label1 showing that cell's text, and releasing the mouse hides it.
''' </summary>
Public Class Form8
    Private Sub Form8_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dataTable As DataTable = New DataTable()
        GroupBox1.Hide()

        ' Window and grid grow with the teacher count: 75 pixels for headers plus 18 per teacher
        ' row, e.g. num = 10 gives a 255-pixel grid in a 315-pixel form.
        Me.Height = 75 + Form1.num * 18 + 60
        Me.TopMost = True
        DataGridView1.Height = 75 + Form1.num * 18
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None

        '列(Column)を追加
        dataTable.Columns.Add("ID")
        ' Column 0 is ID and column 1 holds names, so columns 2 to 36 are the 35 slots; slot k of
        ' the Form1 arrays lands in column k + 1.
        For i As Integer = 1 To 36 '36列
            dataTable.Columns.Add(i.ToString())
        Next

        '行(Row)を追加
        For i As Integer = 1 To Form1.num + 2
            ' Row 0 holds day labels, row 1 period numbers, and teacher c sits in row c + 1, hence
            ' num + 2 rows.
            dataTable.Rows.Add(i)
        Next

        'データグリッドビューにマージ
        DataGridView1.DataSource = dataTable

        '見栄え調整
        DataGridView1.Columns(0).Width = 20
        DataGridView1.Rows(0).Height = 15
        DataGridView1.Columns(1).Width = 45
        For i As Integer = 2 To 36
            DataGridView1.Columns(i).Width = 42
        Next

        For i As Integer = 1 To Form1.num + 2
            DataGridView1.Rows(i).Height = 18
        Next

        ' Thick dividers fall after columns 1, 8, 15, 22, 29 and 36, that is after the name column
        ' and after each day's seventh period.
        For i As Integer = 1 To 36 Step 7
            DataGridView1.Columns(i).DividerWidth = 2
        Next
        DataGridView1.Rows(1).DividerHeight = 2
        ' Thick row dividers close off teacher groups of sizes num1, num2 and num3; e.g. num1 = 4
        ' puts one under row 5, the fourth teacher.
        DataGridView1.Rows(Form1.num1 + 1).DividerHeight = 2
        DataGridView1.Rows(Form1.num1 + Form1.num2 + 1).DividerHeight = 2
        DataGridView1.Rows(Form1.num1 + Form1.num2 + Form1.num3 + 1).DividerHeight = 2

        DataGridView1.RowHeadersVisible = False

        '上の1行
        Dim valueslist() As String = {"1", "2", "3", "4", "5", "6", "7"}

        For b As Integer = 0 To 6
            For c As Integer = 0 To 4
                ' Column b + 2 + 7c is period b + 1 of day c; e.g. b = 2, c = 1 writes "3" into
                ' column 11.
                DataGridView1.Rows(1).Cells(b + 2 + (c * 7)).Value = valueslist(b)
            Next
        Next

        DataGridView1.Rows(0).Cells(5).Value = “月"
        DataGridView1.Rows(0).Cells(12).Value = “火"
        DataGridView1.Rows(0).Cells(19).Value = “水"
        DataGridView1.Rows(0).Cells(26).Value = “木"
        DataGridView1.Rows(0).Cells(33).Value = “金"

        For c As Integer = 0 To 36
            DataGridView1.Columns(c).Resizable = DataGridViewTriState.False
        Next
        For c As Integer = 0 To Form1.num + 1
            DataGridView1.Rows(c).Resizable = DataGridViewTriState.False
        Next

        For Each column As DataGridViewColumn In DataGridView1.Columns
            column.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        DataGridView1.Columns(0).ReadOnly = True
        DataGridView1.Columns(1).ReadOnly = True

        For c As Integer = 1 To Form1.num
            DataGridView1.Rows(1 + c).Cells(1).Value = Form1.teachername(c)
        Next

        Dim fontsize As Single
        For d As Integer = 1 To Form1.num
            For k As Integer = 1 To 35
                If Form1.cellteachersubject(k, d) = "" Then
                    fontsize = 8.0
                Else
                    ' Font size shrinks so the text fits the 42-pixel slot column: 42 divided by
                    ' the character count, capped at 8, so seven characters give 6 points while
                    ' four would give 10.5 and are capped to 8.
                    fontsize = 42 / (Form1.cellteachersubject(k, d)).Length
                    If fontsize > 8.0 Then
                        fontsize = 8.0
                    End If
                End If
                DataGridView1.Rows(d + 1).Cells(k + 1).Style.Font = New Font("MS UI Gothic", fontsize, FontStyle.Regular)
                DataGridView1.Rows(d + 1).Cells(k + 1).Value = Form1.cellteachersubject(k, d)
                ' Yellow flags slots whose count in Form1.cellteacherpieses exceeds 1; other slots
                ' revert to the default colour.
                If Form1.cellteacherpieses(k, d) > 1 Then
                    DataGridView1.Rows(d + 1).Cells(k + 1).Style.BackColor = Color.Yellow
                Else
                    DataGridView1.Rows(d + 1).Cells(k + 1).Style.BackColor = Color.Empty
                End If
            Next
        Next

        ' Runs after the first colouring pass, so a slot marked "×" turns pink even if it was just
        ' set yellow.
        For d As Integer = 1 To Form1.num
            For k As Integer = 1 To 35
                If Form1.cellabsence(k, d) = "×" Then
                    DataGridView1.Rows(d + 1).Cells(k + 1).Style.BackColor = Color.LightPink
                End If
            Next
        Next
        Me.TopMost = False
    End Sub

    Private Sub DataGridView1_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        'クリック場所
        Dim NowColumn As Integer = e.ColumnIndex
        Dim NowRow As Integer = e.RowIndex

        'クリック場所がセルである場合 
        If NowColumn > 1 And NowRow > 1 And NowColumn < 37 And NowRow < Form1.num + 2 Then

            'GroupBox1の位置指定 
            Dim ton As Integer
            ' The pop-up follows the clicked cell, shifted up and left by 100; e.g. row 2, column
            ' 2 gives top 21 and left 28.
            ton = 75 + 18 * NowRow + 10
            Dim don As Integer
            don = 42 + 43 * NowColumn
            GroupBox1.Top = ton - 100
            GroupBox1.Left = don - 100
            GroupBox1.Show()
            Label1.Text = DataGridView1.Rows(NowRow).Cells(NowColumn).Value
        Else
            DataGridView1.ClearSelection()
        End If
    End Sub

    'マウスから手を離したとき
    Private Sub DataGridView1_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseUp
        'ラベル非表示 
        GroupBox1.Hide()
        ' Pairs with CellMouseDown: the pop-up stays only while the button is held, and clearing
        ' the selection keeps the slot colours visible.
        DataGridView1.ClearSelection()
    End Sub

End Class
