''' <summary>
''' Builds a weekly timetable grid when the form loads, bound to a table with an ID column plus 36
''' numbered columns and 26 rows. Row 0 holds the day names, row 1 holds period numbers, and column
''' 1 holds class names from Form1.classname. The body cells are copied from Form1.cellplace, so the
''' grid shows those arrays only as they are at load time.
''' </summary>
Public Class Form10
    Dim dataTable = New DataTable() ''２次元配列情報の作成
    Private Sub Form10_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ''データグリッドビュー全体の幅と高さの自動調整を禁止
        Me.DataGridView1.AutoSizeColumnsMode = _
               DataGridViewAutoSizeColumnsMode.None
        Me.DataGridView1.AutoSizeRowsMode = _
           DataGridViewAutoSizeRowsMode.None

        dataTable.Columns.Add("ID")
        For i As Integer = 1 To 36
            dataTable.Columns.Add(i.ToString())
        Next

        For i As Integer = 1 To 26
            dataTable.Rows.Add(i)
        Next

        Me.DataGridView1.DataSource = dataTable

        '↓データグリッドビュー上での時間割表の作成
        ''横幅の指定
        Me.DataGridView1.Columns(0).Width = 20
        Me.DataGridView1.Rows(0).Height = 15
        For i As Integer = 1 To 36
            Me.DataGridView1.Columns(i).Width = 42

        Next

        ''縦幅の指定
        For i As Integer = 1 To 26
            Me.DataGridView1.Rows(i).Height = 18
        Next



        ''列間に色つけを
        For i As Integer = 1 To 36 Step 7
            ' With i = 1, 8, 15, 22, 29 and 36, a divider is drawn after the class-name column and
            ' after the last period of each day.
            Me.DataGridView1.Columns(i).DividerWidth = 2
        Next

        ''行間に色つけ．すでにつけた月曜日始まりの列を除く
        Me.DataGridView1.Rows(1).DividerHeight = 2
        ' These dividers go under the period row and after each block of eight class rows: rows
        ' 2–9, 10–17 and 18–25.
        Me.DataGridView1.Rows(9).DividerHeight = 2
        Me.DataGridView1.Rows(17).DividerHeight = 2
        Me.DataGridView1.Rows(25).DividerHeight = 2

        Me.DataGridView1.RowHeadersVisible = False   '■ビューの最左列の非表示化
        Dim sss() As String = {"1", "2", "3", "4", "5", "6", "7"}
        ''時限番号を付記

        For i As Integer = 0 To 6
            For j As Integer = 0 To 4
                ' Period i of day j goes to column i+2+j*7. For example, Wednesday (j=2), period 3
                ' (i=2) lands in column 18.
                Me.DataGridView1.Rows(1).Cells(i + 2 + j * 7).Value = sss(i)

            Next
        Next

        ' Each day name sits in the fourth period column of its block, for example 2+3=5 and
        ' 9+3=12.
        Me.DataGridView1.Rows(0).Cells(5).Value = "月"
        Me.DataGridView1.Rows(0).Cells(12).Value = "火"
        Me.DataGridView1.Rows(0).Cells(19).Value = "水"
        Me.DataGridView1.Rows(0).Cells(26).Value = "木"
        Me.DataGridView1.Rows(0).Cells(33).Value = "金"
        '' 時限番号を付記することにより，ヘッダー行を一行開けるので火曜日は表示される．
        ''クラス名を付記，表示．DataGridView1.visibleしなくてよい．


        For i As Integer = 1 To 8
            ' Class indices 1–8 map to rows 2–9. The next two loops place 9–16 and 17–24 the same
            ' way, and index 0 is never read.
            Me.DataGridView1.Rows(i + 1).Cells(1).Value = Form1.classname(i)

        Next

        For i As Integer = 1 To 8
            Me.DataGridView1.Rows(i + 9).Cells(1).Value = Form1.classname(i + 8)

        Next


        For i As Integer = 1 To 8
            Me.DataGridView1.Rows(i + 17).Cells(1).Value = Form1.classname(i + 16)

        Next

        ''ビューの中心整列
        For i As Integer = 1 To 36
            Me.DataGridView1.Columns(i.ToString()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

        ''横列幅ドラッグをできなくする

        For i As Integer = 0 To 36
            Me.DataGridView1.Columns(i).Resizable = DataGridViewTriState.False

        Next

        ''縦列幅ドラッグをできなくする

        For i As Integer = 0 To 26
            Me.DataGridView1.Rows(i).Resizable = DataGridViewTriState.False
        Next
        ''列のヘッダーをクリックしてソートを行えないようにする。

        Dim column As DataGridViewColumn
        For Each column In Me.DataGridView1.Columns
            column.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        '' Form1.cellplaceをDataGridView1.Rows(j + 1).cells(i + 1).Valueに移す。
        For j As Integer = 1 To 24
            For i As Integer = 1 To 35
                ' Column i+1 and row j+1 mean that cellplace(1,1) is Monday period 1 of the first
                ' class, and i=35 reaches Friday period 7 in column 36.
                Me.DataGridView1.Rows(j + 1).Cells(i + 1).Value = Form1.cellplace(i, j)

            Next

        Next

        ' Only the ID and class-name columns are locked, so the timetable cells stay editable.
        Me.DataGridView1.Columns(0).ReadOnly = True
        Me.DataGridView1.Columns(1).ReadOnly = True
        Me.TopMost = False


    End Sub
End Class
