''' <summary>
''' Builds a weekly timetable grid when the form loads. A DataTable with an ID column and 36 columns
''' named "1" to "36" is bound to DataGridView1, then sized, divided and filled. Row 0 holds the day
''' names, and row 1 holds periods 1–7 repeated across five seven-column day blocks. Rows 2–25 each
''' hold one class, with names from Form1.classname and lessons from Form1.cellteach1. Every cell is
''' placed by a fixed row and column index, so all later steps depend on the table shape built
''' first.
''' </summary>
Public Class Form11
    Dim dataTable = New DataTable()

    Private Sub Form11_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'ヘッダーの生成
        DataGridView1.AutoSizeColumnsMode =
            DataGridViewAutoSizeColumnsMode.None
        DataGridView1.AutoSizeRowsMode =
            DataGridViewAutoSizeRowsMode.None

        'データの生成
        'ヘッダーの設定
        dataTable.Columns.Add("ID")
        ' Columns are named "1" to "36", so a lookup by name or by index reaches the same column,
        ' and index 0 stays "ID".
        For DataGrididX As Integer = 1 To 36
            dataTable.Columns.Add(DataGrididX.ToString)
        Next

        'データソース設定
        For DataGrididY As Integer = 1 To 26
            ' Each new row's single value goes into ID, numbering the rows 1–26: one header row,
            ' one period row and 24 class rows.
            dataTable.Rows.Add(DataGrididY)
        Next


        DataGridView1.DataSource = dataTable

        DataGridView1.Columns(0).Width = 20
        DataGridView1.Rows(0).Height = 15

        For j As Integer = 1 To 36

            Me.DataGridView1.Columns(j).Width = 42

        Next

        For i As Integer = 1 To 26

            DataGridView1.Rows(i).Height = 18

        Next

        ' Thick right-edge dividers on columns 1, 8, 15, 22, 29 and 36 close off the class-name
        ' column and each day block (2–8, 9–15, 16–22, 23–29, 30–36).
        For DataGridDtIdx As Integer = 1 To 36 Step 7
            DataGridView1.Columns(DataGridDtIdx).DividerWidth = 2
        Next

        ' These row dividers fall after the period row and after each group of eight classes (rows
        ' 2–9, 10–17 and 18–25).
        DataGridView1.Rows(1).DividerHeight = 2
        DataGridView1.Rows(9).DividerHeight = 2
        DataGridView1.Rows(17).DividerHeight = 2
        DataGridView1.Rows(25).DividerHeight = 2

        DataGridView1.RowHeadersVisible = False

        Dim cellstring() As String = {"1", "2", "3", "4", "5", "6", "7"}
        For i As Integer = 0 To 6
            For j As Integer = 0 To 4
                ' The cell index is i + 2 + j * 7, so i = 0 and j = 1 gives cell 9, period 1 of
                ' the second day block.
                DataGridView1.Rows(1).Cells(i + 2 + j * 7).Value = cellstring(i)

            Next
        Next

        ' Each day name sits in the fourth column of its block, for example column 5 within 2–8.
        DataGridView1.Rows(0).Cells(5).Value = "月"
        DataGridView1.Rows(0).Cells(12).Value = "火"
        DataGridView1.Rows(0).Cells(19).Value = "水"
        DataGridView1.Rows(0).Cells(26).Value = "木"
        DataGridView1.Rows(0).Cells(33).Value = "金"

        For ClassY As Integer = 1 To 8
            ' Row r of column 1 gets classname(r - 1), and these three loops cover names 1–24 in
            ' groups of eight.
            DataGridView1.Rows(ClassY + 1).Cells(1).Value = Form1.classname(ClassY)
        Next
        For ClassY As Integer = 1 To 8


            DataGridView1.Rows(ClassY + 9).Cells(1).Value = Form1.classname(ClassY + 8)


        Next

        For ClassY As Integer = 1 To 8


            DataGridView1.Rows(ClassY + 17).Cells(1).Value = Form1.classname(ClassY + 16)


        Next

        For DataGridDtIdx As Integer = 1 To 36
            DataGridView1.Columns(DataGridDtIdx.ToString).DefaultCellStyle.Alignment =
                    DataGridViewContentAlignment.MiddleCenter
        Next

        For i As Integer = 0 To 36

            DataGridView1.Columns(i).Resizable =
                    DataGridViewTriState.False

        Next

        For j As Integer = 0 To 26

            DataGridView1.Rows(j).Resizable = DataGridViewTriState.False

        Next
        'ソート無効化
        For Each column As DataGridViewColumn In DataGridView1.Columns
            column.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        For ClassY As Integer = 1 To 24

            For ClassX As Integer = 1 To 35

                ' cellteach1(x, y) goes to row y + 1, cell x + 1, so cellteach1(8, 3) lands in row
                ' 4 (classname(3)) at cell 9 (second day, period 1); x runs 1–35 for seven periods
                ' across five days.
                DataGridView1.Rows(ClassY + 1).Cells(ClassX + 1).Value =
                    Form1.cellteach1(ClassX, ClassY)

            Next
        Next

        ' Only the ID and class-name columns are locked, so lesson cells stay editable, and
        ' nothing in this form copies edits back into Form1.
        DataGridView1.Columns(0).ReadOnly = True
        DataGridView1.Columns(1).ReadOnly = True
        Me.TopMost = False


    End Sub
End Class
