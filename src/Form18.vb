' Builds a timetable grid in DataGridView1 from data held on Form1. The grid has a header row with
' the week number, the month and five dated weekday labels, then a row of period numbers, then up
' to three groups of class rows. Column 1 of each class row takes Form1.classname, and its period
' cells take Form1.cellsubject, where × marks an empty entry. 画面作成 picks one of four builders from
' Form1.mode: full seven-period width or a six-period width, each with either three fixed 8-row
' groups or groups compacted to Form1.cnum1, cnum2 and cnum3. Every builder binds a fresh
' DataTable, sizes and divides the grid, fills the header from TextBox1, TextBox2, TextBox5 and
' TextBox6, copies names and subjects, and applies Form1.linecolor last. Form18_Load seeds those
' text boxes and fosi before building; ミス確認 validates Form25's boxes and pushes them into this
' form and Form1.
Option Strict On

Public Class Form18
    ''' <summary>
    ''' Scratch integers filled by Integer.TryParse in each builder; a box that fails to parse
    ''' leaves 0. ddate is also the out target of all four parses in ミス確認.
    ''' </summary>
    Dim ydate As Integer
    Dim mdate As Integer
    Dim ddate As Integer
    ''' <summary>
    ''' Days per month indexed 1 to 12, with slot 0 unused and holding 0. ymd2 matches ymd1 except
    ''' that February has 29. mdate indexes these arrays directly, so a month outside 0 to 12 throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Dim ymd1() As Integer = {0, 31, 28, 31, 30, 31, 30, 31, 31, 30, 31, 30, 31}
    Dim ymd2() As Integer = {0, 31, 29, 31, 30, 31, 30, 31, 31, 30, 31, 30, 31}
    ''' <summary>
    ''' Copy of Form1.mode taken by 画面作成. Values 1 to 4 choose a layout; any other value builds
    ''' nothing.
    ''' </summary>
    Public mode As Integer
    ''' <summary>
    ''' Result of the last ミス確認 call: True only when all four Form25 boxes parsed as integers.
    ''' </summary>
    Public handan As Boolean
    ''' <summary>
    ''' Pixel width of every period column. Each builder resets it to 45 before computing the grid
    ''' width from it.
    ''' </summary>
    Public haba As Integer
    ''' <summary>
    ''' Point size for subject cells, set in Form18_Load from Form1.fosi (1, 2 and 3 give 9, 10 and
    ''' 11). Any other Form1.fosi leaves it unchanged.
    ''' </summary>
    Dim fosi As Integer

    ''' <summary>
    ''' Validates and commits Form25's four text boxes. When all four parse as integers, the text is
    ''' copied into this form's TextBox1 to TextBox4 and the numbers into Form1.atai1 to atai4.
    ''' handan tells the caller which branch ran.
    ''' </summary>
    Public Sub ミス確認()
        ' Or, unlike OrElse, evaluates every TryParse, and each one writes into ddate, so ddate
        ' ends up holding TextBox4's value or 0. The builders reparse ddate from TextBox2 before
        ' using it.
        If Not Integer.TryParse(Form25.TextBox1.Text, ddate) _
           Or Not Integer.TryParse(Form25.TextBox2.Text, ddate) _
           Or Not Integer.TryParse(Form25.TextBox3.Text, ddate) _
           Or Not Integer.TryParse(Form25.TextBox4.Text, ddate) Then
            ' On any failure nothing is copied, so this form and Form1 keep their previous values.
            MessageBox.Show("TextBoxには数字を入れてください。")
            handan = False
        Else
            handan = True
            TextBox1.Text = Form25.TextBox1.Text
            TextBox2.Text = Form25.TextBox2.Text
            TextBox3.Text = Form25.TextBox3.Text
            TextBox4.Text = Form25.TextBox4.Text
            ' Integer.Parse cannot throw here because the same strings have just passed TryParse.
            Form1.atai1 = Integer.Parse(Form25.TextBox1.Text)
            Form1.atai2 = Integer.Parse(Form25.TextBox2.Text)
            Form1.atai3 = Integer.Parse(Form25.TextBox3.Text)
            Form1.atai4 = Integer.Parse(Form25.TextBox4.Text)
        End If
    End Sub
    ''' <summary>
    ''' Full layout with 37 columns (ID plus 36) and 27 rows. Column 1 holds class names, and
    ''' columns 2 to 36 are five days of seven periods, with day d (1 to 5) in columns 7d-5 to 7d+1.
    ''' Rows 3 to 10, 11 to 18 and 19 to 26 hold the three groups of eight classes at fixed
    ''' positions, whether or not every slot is used.
    ''' </summary>
    Public Sub 規定画面()
        haba = 45

        'DateGridView1に列名を列数のパラメータとして列追加メソッドに渡すす(ID以降の列を追加)
        Dim dt As New DataTable()
        Dim d As Integer
        Dim ordhi() As Integer
        ' 36 * 45 + 23 = 1643 pixels wide, with a fixed height of 502.
        DataGridView1.Width = 36 * haba + 23
        DataGridView1.Height = 502 'dg2の1行の高さ21*24+2=506 100 + 200

        ' Auto sizing is switched off so that the explicit widths and heights set below are kept.
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None

        ' The ID column becomes grid column 0, and columns named "1" to "36" become grid columns 1
        ' to 36, so each column's name equals its index. Later code looks columns up both by name
        ' and by index.
        dt.Columns.Add("ID")

        For i = 1 To 36
            dt.Columns.Add(i.ToString())
        Next
        'DateGridView1に列・行の部屋番号を行数のパラメータとして行追加メソッドに渡す
        For i = 1 To 27
            ' Each row's ID cell holds its 1-based row number, shown in column 0, which is
            ' narrowed to 20 pixels and made read-only.
            dt.Rows.Add(i)
        Next

        '={},={}...行の空の部屋を作る
        DataGridView1.DataSource = dt
        '列の横の長さ
        DataGridView1.Columns(0).Width = 20
        '行の縦の長さ
        DataGridView1.Rows(0).Height = 5 '週数の00行
        DataGridView1.Rows(1).Height = 25 '曜日月日部分の01行
        For i = 1 To 36
            DataGridView1.Columns(i).Width = haba
        Next
        For i = 2 To 26 '授業の行
            DataGridView1.Rows(i).Height = 18
        Next
        'セル間の線の色を黒にする
        DataGridView1.GridColor = Color.Black
        '時間の線部分を太くする
        For i = 1 To 29 Step 7
            ' Thick right-hand borders on columns 1, 8, 15, 22 and 29 separate the name column
            ' from the five seven-period days.
            DataGridView1.Columns(i).DividerWidth = 2
        Next
        DataGridView1.Columns(0).DividerWidth = 3
        ' Thick borders under row 0, row 2 and rows 10 and 18 frame the three class groups; row 26
        ' gets a thin closing border.
        DataGridView1.Rows(0).DividerHeight = 2
        DataGridView1.Rows(2).DividerHeight = 2
        DataGridView1.Rows(10).DividerHeight = 2
        DataGridView1.Rows(18).DividerHeight = 2
        DataGridView1.Rows(26).DividerHeight = 1


        '行ヘッダー(行数の表示)非表示
        DataGridView1.RowHeadersVisible = False

        '時間割の記号を書き込む
        '7*5
        Dim timesymbol() As String = {"1", "2", "3", "4", "5", "6", "7"}
        For j = 0 To 6
            For k = 0 To 4
                ' Writes period numbers 1 to 7 into row 2 for each day; for example, j = 0 and k =
                ' 1 lands in column 9, the first period of the second day.
                DataGridView1.Rows(2).Cells(j + 2 + k * 7).Value = timesymbol(j)
            Next
        Next

        '週、日付を書き込む

        DataGridView1.Rows(1).Cells(4).Value = "(月)"
        ' Weekday labels sit left-aligned in columns 4, 10, 17, 24 and 31, directly right of the
        ' date cells, so each date and its label read as one text across the cell border.
        DataGridView1.Rows(1).Cells(4).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(4).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView1.Rows(1).Cells(10).Value = "(火)"
        DataGridView1.Rows(1).Cells(10).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(10).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView1.Rows(1).Cells(17).Value = "(水)" '11+6=17
        DataGridView1.Rows(1).Cells(17).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(17).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView1.Rows(1).Cells(24).Value = "(木)"
        DataGridView1.Rows(1).Cells(24).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(24).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView1.Rows(1).Cells(31).Value = "(金)"
        DataGridView1.Rows(1).Cells(31).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(31).Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        ' The week number is taken from TextBox1 as typed, without parsing.
        DataGridView1.Rows(1).Cells(1).Value = TextBox1.Text & "週"
        DataGridView1.Rows(1).Cells(1).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(1).Style.Alignment = DataGridViewContentAlignment.MiddleRight

        ' ydate, mdate and ddate are read from TextBox5, TextBox6 and TextBox2. An empty or
        ' non-numeric box gives 0, and an mdate of 0 indexes the 0 entry of the month arrays, so
        ' every later day rolls over to 1, 2, 3, 4.
        Integer.TryParse(TextBox5.Text, ydate)
        Integer.TryParse(TextBox6.Text, mdate)
        Integer.TryParse(TextBox2.Text, ddate)
        ' ordhi(1) to ordhi(5) receive the day numbers for the five weekday columns; index 0 is
        ' unused.
        ReDim ordhi(5)
        ordhi(1) = ddate
        ' Each later day is the first day plus i. Once a day passes the month length (ymd2 when
        ' ydate Mod 4 is 0, otherwise ymd1), that slot and the rest restart at 1, 2, and so on,
        ' and the loop stops. Example: ddate = 28 and mdate = 2 give 28, 1, 2, 3, 4 with ydate =
        ' 7, but 28, 29, 1, 2, 3 with ydate = 8.
        For i = 1 To 4
            ordhi(i + 1) = ordhi(1) + i
            If ydate Mod 4 = 0 Then
                If ymd2(mdate) < ordhi(i + 1) Then
                    For d = 0 To 4 - i
                        ordhi(i + 1 + d) = d + 1
                    Next
                    Exit For
                End If
            Else
                If ymd1(mdate) < ordhi(i + 1) Then
                    For d = 0 To 4 - i
                        ordhi(i + 1 + d) = d + 1
                    Next
                    Exit For
                End If
            End If
        Next
        ' The month goes once into column 2, right-aligned against the left-aligned first date in
        ' column 3. Days that roll into the next month still sit under this month number.
        DataGridView1.Rows(1).Cells(2).Value = mdate.ToString() & "月"
        DataGridView1.Rows(1).Cells(2).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(2).Style.Alignment = DataGridViewContentAlignment.MiddleRight


        DataGridView1.Rows(1).Cells(3).Value = ordhi(1).ToString() & "日"
        DataGridView1.Rows(1).Cells(3).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(3).Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        ' The remaining dates go into columns 9, 16, 23 and 30, right-aligned toward their weekday
        ' labels.
        DataGridView1.Rows(1).Cells(9).Value = ordhi(2).ToString() & "日"
        DataGridView1.Rows(1).Cells(9).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(9).Style.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Rows(1).Cells(16).Value = ordhi(3).ToString() & "日" '水10+6=16
        DataGridView1.Rows(1).Cells(16).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(16).Style.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Rows(1).Cells(23).Value = ordhi(4).ToString() & "日"
        DataGridView1.Rows(1).Cells(23).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(23).Style.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Rows(1).Cells(30).Value = ordhi(5).ToString() & "日"
        DataGridView1.Rows(1).Cells(30).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(30).Style.Alignment = DataGridViewContentAlignment.MiddleRight


        '休日等組の先頭X行目に休日等を反映する
        Dim a As Integer = 0
        Dim b As Integer
        For a = 1 To 8
            ' Names from Form1.classname(1 to 8), (9 to 16) and (17 to 24) go into column 1 of
            ' rows 3 to 10, 11 to 18 and 19 to 26. A × entry leaves the cell blank, so each group
            ' keeps its eight fixed rows.
            If Form1.classname(a) <> "×" Then
                DataGridView1.Rows(a + 2).Cells(1).Value = Form1.classname(a)
            End If
        Next
        For a = 1 To 8
            If Form1.classname(a + 8) <> "×" Then
                DataGridView1.Rows(a + 10).Cells(1).Value = Form1.classname(a + 8)
            End If
        Next
        For a = 1 To 8
            If Form1.classname(a + 16) <> "×" Then
                DataGridView1.Rows(a + 18).Cells(1).Value = Form1.classname(a + 16)
            End If
        Next

        '時間割の記号の文字をセルの中央に配置する
        For b = 2 To 36
            ' Columns are found by name here; names "2" to "36" match indices 2 to 36, so column 1
            ' keeps its default alignment.
            DataGridView1.Columns(b.ToString()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

        '列、行の幅変更の不可
        For b = 0 To 36
            ' Locks every column and rows 0 to 26 against resizing, keeping the pixel layout
            ' computed above.
            DataGridView1.Columns(b).Resizable = DataGridViewTriState.False
        Next

        For b = 0 To 26
            DataGridView1.Rows(b).Resizable = DataGridViewTriState.False
        Next

        For Each col As DataGridViewColumn In DataGridView1.Columns
            ' Disabling sorting stops a header click from reordering rows, which would move rows
            ' away from the positions the later loops write to.
            col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        '時間割の科目情報を表示する
        For j As Integer = 1 To 24 '2+8+8+6
            ' Slot k (1 to 35) of Form1.cellsubject goes straight to column k + 1, and source row
            ' j (1 to 24) to grid row j + 2. Source rows 1 to 8, 9 to 16 and 17 to 24 therefore
            ' land on the three fixed groups, and a × slot leaves its cell empty.
            For k As Integer = 1 To 35
                If Form1.cellsubject(k, j) <> "×" Then
                    DataGridView1.Rows(j + 2).Cells(k + 1).Value = Form1.cellsubject(k, j)
                End If
            Next
        Next
        For j As Integer = 1 To 24 '2+8+8+6
            ' k starts at 0 here, so column 1 also takes the subject font whenever
            ' Form1.cellsubject(0, j) is not ×.
            For k As Integer = 0 To 35
                If Form1.cellsubject(k, j) <> "×" Then
                    DataGridView1.Rows(j + 2).Cells(k + 1).Style.Font = New Font("MS UI Gothic", fosi)
                End If
            Next
        Next
        '左の2列は修正不可(IDとアルファベット)
        DataGridView1.Columns(0).ReadOnly = True
        DataGridView1.Columns(1).ReadOnly = True

        ' Form1.linecolor 1 to 5 replaces the black grid colour set earlier; any other value keeps
        ' black.
        Select Case Form1.linecolor
            Case 1
                DataGridView1.GridColor = Color.Gray
            Case 2
                DataGridView1.GridColor = Color.Black
            Case 3
                DataGridView1.GridColor = Color.DarkGray
            Case 4
                DataGridView1.GridColor = Color.LightGray
            Case 5
                DataGridView1.GridColor = Color.White
        End Select

    End Sub


    ''' <summary>
    ''' Fills TextBox1 to TextBox6 from Form1.atai1 to atai6 before building, because every builder
    ''' reads the week label and dates from these boxes rather than from Form1.
    ''' </summary>
    Private Sub Form18_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.Text = Form1.atai1.ToString
        TextBox2.Text = Form1.atai2.ToString
        TextBox3.Text = Form1.atai3.ToString
        TextBox4.Text = Form1.atai4.ToString
        TextBox5.Text = Form1.atai5.ToString
        TextBox6.Text = Form1.atai6.ToString

        haba = 45

        ' This has to run before 画面作成, because every builder creates its subject fonts from fosi.
        Select Case Form1.fosi
            Case 1
                fosi = 9
            Case 2
                fosi = 10
            Case 3
                fosi = 11
        End Select

        画面作成()
        ' Once the grid is built, this form is minimized if it opened in the normal state, and
        ' Form19 is shown and brought in front.
        If WindowState = FormWindowState.Normal Then
            WindowState = FormWindowState.Minimized
        End If
        Form19.Show()
        Form19.BringToFront()
    End Sub
    ''' <summary>
    ''' Narrow layout with 32 columns (ID plus 31). Five days of six periods sit in columns 2 to 31,
    ''' with day d in columns 6d-4 to 6d+1, so each day's seventh period is not shown. Rows use the
    ''' same fixed 27-row group layout as 規定画面.
    ''' </summary>
    Public Sub 横短縮画面()
        haba = 45
        'DateGridView1に列名を列数のパラメータとして列追加メソッドに渡すす(ID以降の列を追加)
        Dim dt As New DataTable()
        Dim d As Integer
        Dim ordhi() As Integer
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None

        DataGridView1.Height = 502
        ' 31 * 45 + 24 = 1419 pixels wide.
        DataGridView1.Width = 31 * haba + 24 'dg2の1行の高さ21*24+2=506 100 + 200

        dt.Columns.Add("ID")

        For i = 1 To 31
            dt.Columns.Add(i.ToString())
        Next
        'DateGridView1に列・行の部屋番号を行数のパラメータとして行追加メソッドに渡す
        For i = 1 To 27
            dt.Rows.Add(i)
        Next


        DataGridView1.DataSource = dt
        DataGridView1.Columns(0).Width = 20
        DataGridView1.Rows(0).Height = 5 '週数の00行
        DataGridView1.Rows(1).Height = 25 '曜日月日部分の01行
        For i = 1 To 31
            DataGridView1.Columns(i).Width = haba
        Next
        For i = 2 To 26 '授業の行
            DataGridView1.Rows(i).Height = 18
        Next
        For i = 1 To 25 Step 6
            ' Thick borders after columns 1, 7, 13, 19 and 25 separate the name column from the
            ' five six-period days.
            DataGridView1.Columns(i).DividerWidth = 2
        Next
        DataGridView1.GridColor = Color.Black

        DataGridView1.Columns(0).DividerWidth = 2
        DataGridView1.Rows(0).DividerHeight = 2
        DataGridView1.Rows(2).DividerHeight = 2
        DataGridView1.Rows(10).DividerHeight = 2
        DataGridView1.Rows(18).DividerHeight = 2
        DataGridView1.Rows(26).DividerHeight = 1

        DataGridView1.RowHeadersVisible = False
        Dim timesymbol() As String = {"1", "2", "3", "4", "5", "6", "7"}
        For j = 0 To 5
            For k = 0 To 4
                ' Only period numbers 1 to 6 are written, starting at column 2 + 6k for day k (0
                ' to 4).
                DataGridView1.Rows(2).Cells(j + 2 + k * 6).Value = timesymbol(j)
            Next
        Next
        '週、日付
        DataGridView1.Rows(1).Cells(4).Value = "(月)"
        DataGridView1.Rows(1).Cells(4).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(4).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        ' Weekday labels sit in columns 4, 9, 15, 21 and 27, each just right of its date cell.
        DataGridView1.Rows(1).Cells(9).Value = "(火)" '4 + 5=9
        DataGridView1.Rows(1).Cells(9).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(9).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView1.Rows(1).Cells(15).Value = "(水)" '9+6=15
        DataGridView1.Rows(1).Cells(15).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(15).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView1.Rows(1).Cells(21).Value = "(木)"
        DataGridView1.Rows(1).Cells(21).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(21).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView1.Rows(1).Cells(27).Value = "(金)"
        DataGridView1.Rows(1).Cells(27).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(27).Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        DataGridView1.Rows(1).Cells(1).Value = TextBox1.Text & "週"
        DataGridView1.Rows(1).Cells(1).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(1).Style.Alignment = DataGridViewContentAlignment.MiddleRight

        Integer.TryParse(TextBox5.Text, ydate)
        Integer.TryParse(TextBox6.Text, mdate)
        ' The five header days use the same rollover rule as 規定画面.
        Integer.TryParse(TextBox2.Text, ddate)
        ReDim ordhi(5)
        ordhi(1) = ddate
        For i = 1 To 4
            ordhi(i + 1) = ordhi(1) + i
            If ydate Mod 4 = 0 Then
                If ymd2(mdate) < ordhi(i + 1) Then
                    For d = 0 To 4 - i
                        ordhi(i + 1 + d) = d + 1
                    Next
                    Exit For
                End If
            Else
                If ymd1(mdate) < ordhi(i + 1) Then
                    For d = 0 To 4 - i
                        ordhi(i + 1 + d) = d + 1
                    Next
                    Exit For
                End If
            End If
        Next
        DataGridView1.Rows(1).Cells(2).Value = mdate.ToString() & "月"
        DataGridView1.Rows(1).Cells(2).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(2).Style.Alignment = DataGridViewContentAlignment.MiddleRight


        DataGridView1.Rows(1).Cells(3).Value = ordhi(1).ToString() & "日"
        DataGridView1.Rows(1).Cells(3).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(3).Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        ' Dates go into columns 8, 14, 20 and 26, matching the six-column day width.
        DataGridView1.Rows(1).Cells(8).Value = ordhi(2).ToString() & "日"
        DataGridView1.Rows(1).Cells(8).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(8).Style.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Rows(1).Cells(14).Value = ordhi(3).ToString() & "日"
        DataGridView1.Rows(1).Cells(14).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(14).Style.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Rows(1).Cells(20).Value = ordhi(4).ToString() & "日"
        DataGridView1.Rows(1).Cells(20).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(20).Style.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Rows(1).Cells(26).Value = ordhi(5).ToString() & "日"
        DataGridView1.Rows(1).Cells(26).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(26).Style.Alignment = DataGridViewContentAlignment.MiddleRight
        '休日の情報を反映する
        Dim a As Integer = 0
        Dim b As Integer
        For a = 1 To 8
            ' Same fixed group placement as 規定画面: three blocks of eight rows, with × left blank.
            If Form1.classname(a) <> "×" Then
                DataGridView1.Rows(a + 2).Cells(1).Value = Form1.classname(a)
            End If

        Next
        For a = 1 To 8
            If Form1.classname(a + 8) <> "×" Then
                DataGridView1.Rows(a + 10).Cells(1).Value = Form1.classname(a + 8)
            End If

        Next
        For a = 1 To 8
            If Form1.classname(a + 16) <> "×" Then
                DataGridView1.Rows(a + 18).Cells(1).Value = Form1.classname(a + 16)
            End If
        Next
        '時間割の記号の文字をセルの中央に配置する
        For b = 1 To 31
            ' b starts at 1, so column 1 is centred too, and each column is locked against
            ' resizing in the same pass. Column 0 is not touched by this loop.
            DataGridView1.Columns(b.ToString()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            '列、行の幅変更の不可
            DataGridView1.Columns(b).Resizable = DataGridViewTriState.False
        Next

        ' Locks rows 1 to 26, the header and the three fixed groups of 8 classes.
        For b = 0 To 25
            DataGridView1.Rows(b + 1).Resizable = DataGridViewTriState.False
        Next

        For Each col As DataGridViewColumn In DataGridView1.Columns
            col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        '時間割の科目情報を反映する
        For j As Integer = 1 To 24
            ' Source slot (q-1)*7 + k for day q and period k (1 to 6) goes to column (q-1)*6 + k +
            ' 1, so each day's seventh slot is skipped. Example: q = 3 and k = 6 read slot 20 and
            ' write column 19; slots 7, 14, 21, 28 and 35 are never shown.
            For q As Integer = 1 To 5
                For k = 1 To 6
                    If Form1.cellsubject((q - 1) * 7 + k, j) <> "×" Then
                        DataGridView1.Rows(j + 2).Cells((q - 1) * 6 + k + 1).Value = Form1.cellsubject((q - 1) * 7 + k, j)
                    End If
                Next
            Next
        Next
        ' Column k + 1 takes the font when the slot mapped to it above holds a subject.
        For j As Integer = 1 To 24
            For k As Integer = 0 To 30
                ' Visual Basic ranks * above \, so (k - 1) \ 6 * 7 evaluates as (k - 1) \ 42,
                ' which is 0 for every k from 0 to 30. The first index thus reduces to (k - 1) Mod
                ' 6 + 1; for example, k = 8 gives 2 and k = 0 gives 0.
                If Form1.cellsubject((k - 1) \ 6 * 7 + (k - 1) Mod 6 + 1, j) <> "×" Then
                    DataGridView1.Rows(j + 2).Cells(k + 1).Style.Font = New Font("MS UI Gothic", fosi)
                End If
            Next
        Next
        '左の2列は修正不可(IDとアルファベット)
        DataGridView1.Columns(0).ReadOnly = True
        DataGridView1.Columns(1).ReadOnly = True

        ' Same grid colour choice as the other builders, applied last so that it overrides the
        ' earlier black.
        Select Case Form1.linecolor
            Case 1
                DataGridView1.GridColor = Color.Gray
            Case 2
                DataGridView1.GridColor = Color.Black
            Case 3
                DataGridView1.GridColor = Color.DarkGray
            Case 4
                DataGridView1.GridColor = Color.LightGray
            Case 5
                DataGridView1.GridColor = Color.White
        End Select
    End Sub
    ''' <summary>
    ''' Full-width columns as in 規定画面, but the rows shrink to the group sizes Form1.cnum1, cnum2 and
    ''' cnum3, with one empty separator row between groups. Example: cnum1 = 3, cnum2 = 2 and cnum3
    ''' = 4 put the groups on rows 3-5, 7-8 and 10-13, leaving rows 6 and 9 as thick-bordered
    ''' separators.
    ''' </summary>
    Public Sub 縦短縮画面()
        haba = 45
        Dim dt As New DataTable()
        Dim ordhi() As Integer
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None

        DataGridView1.Width = 36 * haba + 23
        ' Height follows the row count; with cnum = 9 it is (9 + 7) * 18 + 1 = 289 pixels.
        DataGridView1.Height = (Form1.cnum + 7) * 18 + 1

        dt.Columns.Add("ID")

        For i = 1 To 36
            dt.Columns.Add(i.ToString())
        Next


        ' Adds cnum + 5 rows, indices 0 to cnum + 4. When cnum equals cnum1 + cnum2 + cnum3, this
        ' covers the two header rows, the period row, the three groups and the two separators.
        For i = 1 To Form1.cnum + 5
            dt.Rows.Add(i)
        Next


        DataGridView1.DataSource = dt
        DataGridView1.Columns(0).Width = 20
        DataGridView1.Rows(0).Height = 5 '週数の00行
        DataGridView1.Rows(1).Height = 25 '曜日月日部分の01行
        For i = 1 To 36
            DataGridView1.Columns(i).Width = haba
        Next
        For i = 2 To Form1.cnum + 4 '授業の行
            ' Rows(i + 1) shifts the range to rows 3 through cnum + 5, so row 2 is not set here.
            DataGridView1.Rows(i + 1).Height = 18
        Next
        For i = 1 To 29 Step 7
            DataGridView1.Columns(i).DividerWidth = 2
        Next
        DataGridView1.GridColor = Color.Black
        DataGridView1.Columns(0).DividerWidth = 2
        DataGridView1.Rows(0).DividerHeight = 2
        DataGridView1.Rows(2).DividerHeight = 2
        ' Thick borders go under the separator rows cnum1 + 3 and cnum1 + cnum2 + 4, matching
        ' where the group loops below leave a gap.
        DataGridView1.Rows(Form1.cnum1 + 3).DividerHeight = 2
        DataGridView1.Rows(Form1.cnum1 + Form1.cnum2 + 4).DividerHeight = 2
        DataGridView1.Rows(Form1.cnum + 5).DividerHeight = 1


        DataGridView1.RowHeadersVisible = False
        Dim timesymbol() As String = {"1", "2", "3", "4", "5", "6", "7"}
        For j = 0 To 6
            For n = 0 To 4
                DataGridView1.Rows(2).Cells(j + 2 + n * 7).Value = timesymbol(j)
            Next
        Next

        DataGridView1.Rows(1).Cells(4).Value = "(月)"
        DataGridView1.Rows(1).Cells(4).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(4).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView1.Rows(1).Cells(10).Value = "(火)"
        DataGridView1.Rows(1).Cells(10).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(10).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView1.Rows(1).Cells(17).Value = "(水)"
        DataGridView1.Rows(1).Cells(17).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(17).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView1.Rows(1).Cells(24).Value = "(木)"
        DataGridView1.Rows(1).Cells(24).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(24).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView1.Rows(1).Cells(31).Value = "(金)"
        DataGridView1.Rows(1).Cells(31).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(31).Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        DataGridView1.Rows(1).Cells(1).Value = TextBox1.Text & "週"
        DataGridView1.Rows(1).Cells(1).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(1).Style.Alignment = DataGridViewContentAlignment.MiddleRight

        Integer.TryParse(TextBox5.Text, ydate)
        Integer.TryParse(TextBox6.Text, mdate)
        Integer.TryParse(TextBox2.Text, ddate)
        ReDim ordhi(5)
        ordhi(1) = ddate
        For i = 1 To 4
            ordhi(i + 1) = ordhi(1) + i
            If ydate Mod 4 = 0 Then
                If ymd2(mdate) < ordhi(i + 1) Then
                    For d = 0 To 4 - i
                        ordhi(i + 1 + d) = d + 1
                    Next
                    Exit For
                End If
            Else
                If ymd1(mdate) < ordhi(i + 1) Then
                    For d = 0 To 4 - i
                        ordhi(i + 1 + d) = d + 1
                    Next
                    Exit For
                End If
            End If
        Next
        DataGridView1.Rows(1).Cells(2).Value = mdate.ToString() & "月"
        DataGridView1.Rows(1).Cells(2).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(2).Style.Alignment = DataGridViewContentAlignment.MiddleRight


        DataGridView1.Rows(1).Cells(3).Value = ordhi(1).ToString() & "日"
        DataGridView1.Rows(1).Cells(3).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(3).Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        DataGridView1.Rows(1).Cells(9).Value = ordhi(2).ToString() & "日"
        DataGridView1.Rows(1).Cells(9).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(9).Style.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Rows(1).Cells(16).Value = ordhi(3).ToString() & "日" '水10+6=16
        DataGridView1.Rows(1).Cells(16).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(16).Style.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Rows(1).Cells(23).Value = ordhi(4).ToString() & "日"
        DataGridView1.Rows(1).Cells(23).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(23).Style.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Rows(1).Cells(30).Value = ordhi(5).ToString() & "日"
        DataGridView1.Rows(1).Cells(30).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(30).Style.Alignment = DataGridViewContentAlignment.MiddleRight
        Dim a As Integer
        For a = 1 To Form1.cnum1
            ' Names come from the fixed classname blocks starting at 1, 9 and 17, but are written
            ' to compacted rows. Unlike the fixed layouts, a × name is written as it is.
            DataGridView1.Rows(a + 2).Cells(1).Value = Form1.classname(a)
        Next
        For a = 1 To Form1.cnum2
            DataGridView1.Rows(a + Form1.cnum1 + 3).Cells(1).Value = Form1.classname(a + 8)
        Next
        For a = 1 To Form1.cnum3
            DataGridView1.Rows(a + Form1.cnum1 + Form1.cnum2 + 4).Cells(1).Value = Form1.classname(a + 16)
        Next

        '時間割の記号の文字をセルの中央に配置する
        For b = 1 To 36
            ' b starts at 1, so column 1 is centred as well.
            DataGridView1.Columns(b.ToString()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

        '列、行の幅変更の不可
        For b = 0 To 36
            DataGridView1.Columns(b).Resizable = DataGridViewTriState.False
        Next
        ' Locks rows 1 through cnum + 4, the header and all group and separator rows.
        For b = 0 To Form1.cnum + 3
            DataGridView1.Rows(b + 1).Resizable = DataGridViewTriState.False
        Next

        For Each col As DataGridViewColumn In DataGridView1.Columns
            col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        '時間割の科目情報を反映する
        Dim k As Integer
        Dim s As Integer
        ' Subjects follow the same compaction. Source rows j, j + 8 and s + 16 land on grid rows j
        ' + 2, j + cnum1 + 3 and s + cnum1 + cnum2 + 4, and each non-× cell gets its font in the
        ' same pass.
        For j = 1 To Form1.cnum1
            For k = 1 To 35
                If Form1.cellsubject(k, j) <> "×" Then
                    DataGridView1.Rows(j + 2).Cells(k + 1).Value = Form1.cellsubject(k, j)
                    DataGridView1.Rows(j + 2).Cells(k + 1).Style.Font = New Font("MS UI Gothic", fosi)
                End If
            Next
        Next
        For j = 1 To Form1.cnum2
            For k = 1 To 35
                If Form1.cellsubject(k, j + 8) <> "×" Then
                    DataGridView1.Rows(j + Form1.cnum1 + 3).Cells(k + 1).Value = Form1.cellsubject(k, j + 8)
                    DataGridView1.Rows(j + Form1.cnum1 + 3).Cells(k + 1).Style.Font = New Font("MS UI Gothic", fosi)
                End If
            Next
        Next
        For s = 1 To Form1.cnum3
            For k = 1 To 35
                If Form1.cellsubject(k, s + 16) <> "×" Then
                    DataGridView1.Rows(s + Form1.cnum1 + Form1.cnum2 + 4).Cells(k + 1).Value = Form1.cellsubject(k, s + 16)
                    DataGridView1.Rows(s + Form1.cnum1 + Form1.cnum2 + 4).Cells(k + 1).Style.Font = New Font("MS UI Gothic", fosi)
                End If
            Next
        Next

        '左の2列は修正不可(IDとアルファベット)
        DataGridView1.Columns(0).ReadOnly = True
        DataGridView1.Columns(1).ReadOnly = True

        Select Case Form1.linecolor
            Case 1
                DataGridView1.GridColor = Color.Gray
            Case 2
                DataGridView1.GridColor = Color.Black
            Case 3
                DataGridView1.GridColor = Color.DarkGray
            Case 4
                DataGridView1.GridColor = Color.LightGray
            Case 5
                DataGridView1.GridColor = Color.White
        End Select
    End Sub
    ''' <summary>
    ''' Combines the six-period columns of 横短縮画面 with the compacted group rows of 縦短縮画面. Width,
    ''' dividers and header cells follow the former; height, row count and separators follow the
    ''' latter.
    ''' </summary>
    Public Sub 縦横短縮画面()
        haba = 45
        Dim dt As New DataTable()
        Dim ordhi() As Integer

        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None

        DataGridView1.Width = 31 * haba + 24
        ' Example: cnum = 9 gives (9 + 7) * 18 + 1 = 289 pixels, with the width fixed at 1419.
        DataGridView1.Height = (Form1.cnum + 7) * 18 + 1

        dt.Columns.Add("ID")

        For i = 1 To 31
            dt.Columns.Add(i.ToString())
        Next


        For i = 1 To Form1.cnum + 5
            dt.Rows.Add(i)
        Next


        DataGridView1.DataSource = dt
        DataGridView1.Columns(0).Width = 20
        DataGridView1.Rows(0).Height = 5 '週数の00行
        DataGridView1.Rows(1).Height = 25 '曜日月日部分の01行
        For i = 1 To 31
            DataGridView1.Columns(i).Width = haba
        Next
        For i = 2 To Form1.cnum + 4 '授業の行
            DataGridView1.Rows(i + 1).Height = 18
        Next
        For i = 1 To 25 Step 6
            DataGridView1.Columns(i).DividerWidth = 2
        Next
        DataGridView1.GridColor = Color.Black

        DataGridView1.Columns(0).DividerWidth = 2
        DataGridView1.Rows(0).DividerHeight = 2
        DataGridView1.Rows(2).DividerHeight = 2
        DataGridView1.Rows(Form1.cnum1 + 3).DividerHeight = 2
        DataGridView1.Rows(Form1.cnum1 + Form1.cnum2 + 4).DividerHeight = 2
        DataGridView1.Rows(Form1.cnum + 5).DividerHeight = 1

        DataGridView1.RowHeadersVisible = False
        Dim timesymbol() As String = {"1", "2", "3", "4", "5", "6", "7"}
        For j = 0 To 5
            For n = 0 To 4
                DataGridView1.Rows(2).Cells(j + 2 + n * 6).Value = timesymbol(j)
            Next
        Next
        '週、日付

        DataGridView1.Rows(1).Cells(4).Value = "(月)"
        DataGridView1.Rows(1).Cells(4).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(4).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView1.Rows(1).Cells(9).Value = "(火)"
        DataGridView1.Rows(1).Cells(9).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(9).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView1.Rows(1).Cells(15).Value = "(水)" '9+6=15
        DataGridView1.Rows(1).Cells(15).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(15).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView1.Rows(1).Cells(21).Value = "(木)"
        DataGridView1.Rows(1).Cells(21).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(21).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView1.Rows(1).Cells(27).Value = "(金)"
        DataGridView1.Rows(1).Cells(27).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(27).Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        DataGridView1.Rows(1).Cells(1).Value = TextBox1.Text & "週"
        DataGridView1.Rows(1).Cells(1).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(1).Style.Alignment = DataGridViewContentAlignment.MiddleRight

        Integer.TryParse(TextBox5.Text, ydate)
        Integer.TryParse(TextBox6.Text, mdate)
        Integer.TryParse(TextBox2.Text, ddate)
        ReDim ordhi(5)
        ordhi(1) = ddate
        For i = 1 To 4
            ordhi(i + 1) = ordhi(1) + i
            If ydate Mod 4 = 0 Then
                If ymd2(mdate) < ordhi(i + 1) Then
                    For d = 0 To 4 - i
                        ordhi(i + 1 + d) = d + 1
                    Next
                    Exit For
                End If
            Else
                If ymd1(mdate) < ordhi(i + 1) Then
                    For d = 0 To 4 - i
                        ordhi(i + 1 + d) = d + 1
                    Next
                    Exit For
                End If
            End If
        Next
        DataGridView1.Rows(1).Cells(2).Value = mdate.ToString() & "月"
        DataGridView1.Rows(1).Cells(2).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(2).Style.Alignment = DataGridViewContentAlignment.MiddleRight


        DataGridView1.Rows(1).Cells(3).Value = ordhi(1).ToString() & "日"
        DataGridView1.Rows(1).Cells(3).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(3).Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        DataGridView1.Rows(1).Cells(8).Value = ordhi(2).ToString() & "日"
        DataGridView1.Rows(1).Cells(8).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(8).Style.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Rows(1).Cells(14).Value = ordhi(3).ToString() & "日"
        DataGridView1.Rows(1).Cells(14).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(14).Style.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Rows(1).Cells(20).Value = ordhi(4).ToString() & "日"
        DataGridView1.Rows(1).Cells(20).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(20).Style.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Rows(1).Cells(26).Value = ordhi(5).ToString() & "日"
        DataGridView1.Rows(1).Cells(26).Style.Font = New Font("MS UI Gothic", 11)
        DataGridView1.Rows(1).Cells(26).Style.Alignment = DataGridViewContentAlignment.MiddleRight
        Dim a As Integer
        '休日の情報を反映する
        For a = 1 To Form1.cnum1
            ' Writes every name for the compacted groups, including × entries, as in 縦短縮画面.
            DataGridView1.Rows(a + 2).Cells(1).Value = Form1.classname(a)
        Next
        For a = 1 To Form1.cnum2
            DataGridView1.Rows(a + Form1.cnum1 + 3).Cells(1).Value = Form1.classname(a + 8)
        Next
        For a = 1 To Form1.cnum3
            DataGridView1.Rows(a + Form1.cnum1 + Form1.cnum2 + 4).Cells(1).Value = Form1.classname(a + 16)
        Next

        '時間割の記号の文字をセルの中央に配置する
        For b = 1 To 31
            DataGridView1.Columns(b.ToString()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' Centring and the resizing lock cover columns 1 to 31; column 0 is left as built.
            DataGridView1.Columns(b).Resizable = DataGridViewTriState.False
        Next
        For b = 0 To Form1.cnum + 3
            DataGridView1.Rows(b + 1).Resizable = DataGridViewTriState.False
        Next

        For Each col As DataGridViewColumn In DataGridView1.Columns
            col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        '時間割の科目情報を反映する
        Dim k As Integer
        Dim s As Integer
        For j As Integer = 1 To Form1.cnum1
            ' Each group uses the day and period mapping of 横短縮画面 together with the row compaction
            ' of 縦短縮画面. Example: group 2 with j = 1, t = 2 and k = 1 reads cellsubject(8, 9) into
            ' row cnum1 + 4, column 8.
            For t As Integer = 1 To 5
                For k = 1 To 6
                    If Form1.cellsubject((t - 1) * 7 + k, j) <> "×" Then
                        DataGridView1.Rows(j + 2).Cells((t - 1) * 6 + k + 1).Value = Form1.cellsubject((t - 1) * 7 + k, j)
                        DataGridView1.Rows(j + 2).Cells((t - 1) * 6 + k + 1).Style.Font = New Font("MS UI Gothic", fosi)
                    End If
                Next
            Next
        Next
        For j As Integer = 1 To Form1.cnum2
            For t As Integer = 1 To 5
                For k = 1 To 6
                    If Form1.cellsubject((t - 1) * 7 + k, j + 8) <> "×" Then
                        DataGridView1.Rows(j + Form1.cnum1 + 3).Cells((t - 1) * 6 + k + 1).Value = Form1.cellsubject((t - 1) * 7 + k, j + 8)
                        DataGridView1.Rows(j + Form1.cnum1 + 3).Cells((t - 1) * 6 + k + 1).Style.Font = New Font("MS UI Gothic", fosi)
                    End If
                Next
            Next
        Next
        For s = 1 To Form1.cnum3
            For t As Integer = 1 To 5
                For k = 1 To 6
                    If Form1.cellsubject((t - 1) * 7 + k, s + 16) <> "×" Then
                        DataGridView1.Rows(s + Form1.cnum1 + Form1.cnum2 + 4).Cells((t - 1) * 6 + k + 1).Value = Form1.cellsubject((t - 1) * 7 + k, s + 16)
                        DataGridView1.Rows(s + Form1.cnum1 + Form1.cnum2 + 4).Cells((t - 1) * 6 + k + 1).Style.Font = New Font("MS UI Gothic", fosi)
                    End If
                Next
            Next
        Next

        '左の2列は修正不可(IDとアルファベット)
        DataGridView1.Columns(0).ReadOnly = True
        DataGridView1.Columns(1).ReadOnly = True

        Select Case Form1.linecolor
            Case 1
                DataGridView1.GridColor = Color.Gray
            Case 2
                DataGridView1.GridColor = Color.Black
            Case 3
                DataGridView1.GridColor = Color.DarkGray
            Case 4
                DataGridView1.GridColor = Color.LightGray
            Case 5
                DataGridView1.GridColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Builds the grid in the layout that Form1.mode names.
    ''' </summary>
    Public Sub 画面作成()
        ' mode keeps the chosen value on this form. 1 builds the full grid, 2 the six-period
        ' width, 3 compacted rows and 4 both; any other value leaves the grid as it is.
        mode = Form1.mode
        Select Case mode
            Case 1
                規定画面()
            Case 2
                横短縮画面()
            Case 3
                縦短縮画面()
            Case 4
                縦横短縮画面()
        End Select
    End Sub

    ''' <summary>
    ''' Empties the grid so a builder can start from scratch. DataSource is cleared first because a
    ''' bound DataGridView does not allow its Rows collection to be cleared directly.
    ''' </summary>
    Public Sub 画面初期化()
        DataGridView1.DataSource = Nothing
        DataGridView1.Columns.Clear()
        DataGridView1.Rows.Clear()
    End Sub
End Class
