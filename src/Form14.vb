''' <summary>
''' Shows the 24-class, 35-slot timetable (five days of seven periods) in its own grid. The user
''' double-clicks a target cell, then single-clicks a source cell in the same class row, and after
''' confirmation Form1.Changetwo exchanges the two slots. Every change goes through Form1's shared
''' arrays (cellsubject, cellteach1, cellteach2, cellteacherpieses and others), which TeacherSubject
''' and TeacherPiecesHours rebuild before 重複調査 repaints this grid and Form8's per-teacher grid with
''' clash colours. Up to ten swaps are kept in back for undo. On close, the same arrays and
''' colouring are pushed back into Form1's grid.
''' </summary>
Public Class Form14

    ''' <summary>
    ''' Bound as the grid's data source in Form14_Load, where it supplies the 37 columns ("ID" plus
    ''' "1" to "36") and the 26 rows.
    ''' </summary>
    Dim dataTable = New DataTable()      ' 一時保存データテーブル
    ''' <summary>
    ''' Grid column and row of the single-clicked source cell; CellMouseClick sets them back to -1
    ''' after every swap prompt.
    ''' </summary>
    Dim co1 As Integer                      '移動元列 
    Dim ro1 As Integer                      '移動元行
    ''' <summary>
    ''' Pixel position for GroupBox1, derived from ro1 and co1 in CellMouseClick.
    ''' </summary>
    Dim gtop1 As Integer                    '左上座標設定 
    Dim gleft1 As Integer 　                '左上座標設定 
    ''' <summary>
    ''' Set only by a double-click. They start at 0 and go back to -1 after a prompt, so a single
    ''' click does nothing until a new double-click has chosen a target.
    ''' </summary>
    Dim co2 As Integer                      '入れ替え先列
    Dim ro2 As Integer                      '入れ替え先行 
    Dim gtop2 As Integer                    '左上座標設定 
    Dim gleft2 As Integer 　                '左上座標設定 
    ''' <summary>
    ''' Undo stack holding up to ten swaps in rows 1 to 10, newest in row 1, with row 0 unused;
    ''' columns 1 to 4 hold co1, ro1, co2 and ro2 in grid coordinates.
    ''' </summary>
    Dim back(10, 4) As Integer              '入替の戻し配列
    ''' <summary>
    ''' Count of usable undo entries: raised by each swap up to 10 and lowered by Button2.
    ''' </summary>
    Dim tnum As Integer                     '入替の戻し可能数


    ''' <summary>
    ''' Undoes the newest swap by repeating the Changetwo call stored in back row 1, turning grid
    ''' indices into array indices with -1. It then rebuilds the teacher data and repaints before
    ''' popping the stack.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If tnum > 0 Then
            Form1.Changetwo(back(1, 1) - 1, back(1, 2) - 1, back(1, 3) - 1)

            '担任科目・授業時数担当者の作成
            Form1.TeacherSubject()         '担任科目を入力
            Form1.TeacherPiecesHours()     '授業時数を入力
            重複調査()
            ' Pops row 1 by moving rows 2 to 10 up one place; row 10 keeps its old contents, but
            ' only row 1 is ever read and tnum drops by one.
            For i = 1 To 9
                For j = 1 To 4
                    back(i, j) = back(i + 1, j)
                Next
            Next
            tnum = tnum - 1
            Label13.Text = "戻し可能数残り：" & tnum.ToString
        End If
    End Sub
    ''' <summary>
    ''' Copies the edited timetable into Form1's grid using the same offsets (slot j, class i go to
    ''' column j+1, row i+1) and the same red/black text rule, adds the clash colours, then restores
    ''' Form1. Unlike 重複調査, it does not reset BackColor before colouring.
    ''' </summary>
    Private Sub Form14_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        For i = 1 To 24
            For j = 1 To 35
                Form1.DataGridView1.Rows(i + 1).Cells(j + 1).Value = Form1.cellsubject(j, i)
                ' cellcolor 3 draws the text red; the yellow pair test below skips pairs whose
                ' first class has cellcolor 3.
                If Form1.cellcolor(j, i) = 3 Then
                    Form1.DataGridView1.Rows(i + 1).Cells(j + 1).Style.ForeColor = Color.Red
                Else
                    Form1.DataGridView1.Rows(i + 1).Cells(j + 1).Style.ForeColor = Color.Black
                End If

            Next
        Next


        '重複チェック
        For i = 1 To 24
            For j = 1 To 35
                For k = (i + 1) To 24
                    ' Same pairwise teacher test as in Form14_Load, applied to Form1's grid.
                    If Form1.cellteach1(j, i) = Form1.cellteach1(j, k) Or Form1.cellteach1(j, i) = Form1.cellteach2(j, k) Then
                        If Form1.cellcolor(j, i) <> 3 Then
                            Form1.DataGridView1.Rows(i + 1).Cells(j + 1).Style.BackColor = Color.Yellow
                            Form1.DataGridView1.Rows(k + 1).Cells(j + 1).Style.BackColor = Color.Yellow
                        End If
                    End If
                Next
            Next
        Next

        '100%重複チェック
        For i = 1 To 5
            For j = 1 To 24
                ' Same per-day repeated-value test as in Form14_Load, painting Form1's grid cyan.
                For k = (i - 1) * 7 + 1 To (i - 1) * 7 + 6
                    For l = (i - 1) * 7 + 2 To (i - 1) * 7 + 7
                        If Form1.cellvalue(k, j) = Form1.cellvalue(l, j) And Not k = l And Form1.cellvalue(k, j) <> "×" Then
                            If Form1.cellvalue(k, j) <> Form1.bcontd(1) And Form1.cellvalue(k, j) <> Form1.bcontd(2) And Form1.cellvalue(k, j) <> Form1.bcontd(3) And Form1.cellvalue(k, j) <> Form1.bcontd(4) And Form1.cellvalue(k, j) <> Form1.bcontd(5) And Form1.cellvalue(k, j) <> Form1.bcontd(6) Then
                                Form1.DataGridView1.Rows(j + 1).Cells(k + 1).Style.BackColor = Color.Cyan
                                Form1.DataGridView1.Rows(j + 1).Cells(l + 1).Style.BackColor = Color.Cyan
                            End If
                        End If
                    Next
                Next
            Next
        Next


        '同時担任科目の判定
        For r As Integer = 1 To Form1.num
            For i As Integer = 1 To 35
                ' Teacher r counted more than once in slot i: every cell in that slot naming the
                ' teacher turns yellow in Form1's grid.
                If Form1.cellteacherpieses(i, r) > 1 Then
                    For k As Integer = 1 To 24
                        If Form1.cellteach1(i, k) = Form1.teachername(r) Then
                            Form1.DataGridView1.Rows(k + 1).Cells(i + 1).Style.BackColor = Color.Yellow
                        End If
                        If Form1.cellteach2(i, k) = Form1.teachername(r) Then
                            Form1.DataGridView1.Rows(k + 1).Cells(i + 1).Style.BackColor = Color.Yellow
                        End If
                    Next
                End If
            Next
        Next

        ' Form1 is restored and shown only after its grid has been refreshed.
        Form1.WindowState = FormWindowState.Normal
        Form1.Show()

    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Closing raises FormClosed, which writes the results back to Form1; Form8 is closed as
        ' well.
        Me.Close()
        Form8.Close()

    End Sub

    ''' <summary>
    ''' Builds the grid layout, then loads Form1's data through InputSurvey, FirstProcess,
    ''' TeacherSubject and TeacherPiecesHours in that order. It then draws subjects and clash
    ''' colours and empties the undo count.
    ''' </summary>
    Private Sub Form14_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim i As Integer

        GroupBox1.Hide()    ' シングルクリック時のグループボックス非表示
        GroupBox2.Hide()    ' ダブルクリック時のグループボックス非表示

        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None         '　自動リサイズ解除
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None               '　自動リサイズ解除

        ' One "ID" column plus 36 numbered columns gives grid columns 0 to 36: column 1 holds
        ' class names and columns 2 to 36 hold the 35 slots.
        dataTable.Columns.Add("ID")                                                      'データグリッドビューの作成  横軸の項目名作成
        For i = 1 To 36                                                                  'データグリット横軸の項目名作成
            dataTable.Columns.Add(i.ToString)
        Next
        ' Row 0 holds the day names, row 1 the period numbers and rows 2 to 25 the 24 classes;
        ' each row's ID cell gets 1 to 26.
        For i = 1 To 26
            dataTable.Rows.Add(i)
        Next
        DataGridView1.DataSource = dataTable                                             '　データテーブルの内容をデータグリッドビューに適用


        DataGridView1.Columns(0).Width = 20                                              'データグリットビュー幅
        DataGridView1.Rows(0).Height = 15                                                'データグリットビュー高さ
        For i = 1 To 36 Step 1                                                           'データグリットビュー幅
            DataGridView1.Columns(i).Width = 42
        Next
        For i = 1 To 26 Step 1                                                           'データグリットビュー高さ
            DataGridView1.Rows(i).Height = 18
        Next
        ' Dividers on columns 1, 8, 15, 22, 29 and 36 fall after the class-name column and after
        ' the seventh period of each day (Monday is columns 2 to 8).
        For i = 1 To 36 Step 7
            DataGridView1.Columns(i).DividerWidth = 2

        Next

        ' Row dividers follow the period header and each block of eight classes (rows 2–9, 10–17,
        ' 18–25).
        DataGridView1.Rows(1).DividerHeight = 2
        DataGridView1.Rows(9).DividerHeight = 2
        DataGridView1.Rows(17).DividerHeight = 2
        DataGridView1.Rows(25).DividerHeight = 2


        'データグリットビュー縦軸非表示
        DataGridView1.RowHeadersVisible = False

        '時限配列
        Dim jigen() As String = {"1", "2", "3", "4", "5", "6", "7"}
        For i = 0 To 6 Step 1
            For j = 0 To 4 Step 1
                ' Period i of day j (both counted from 0) goes to column i + 2 + 7j; for example,
                ' Wednesday period 1 (i=0, j=2) lands in column 16.
                DataGridView1.Rows(1).Cells(i + 2 + j * 7).Value = jigen(i)   '　列
            Next
        Next

        ' Day names sit over period 4 of each day: column 5 is 2 + 3, and each following day is 7
        ' further.
        DataGridView1.Rows(0).Cells(5).Value = "月"
        DataGridView1.Rows(0).Cells(12).Value = "火"
        DataGridView1.Rows(0).Cells(19).Value = "水"
        DataGridView1.Rows(0).Cells(26).Value = "木"
        DataGridView1.Rows(0).Cells(33).Value = "金"

        ' Class names 1–8, 9–16 and 17–24 fill rows 2–9, 10–17 and 18–25, matching the row
        ' dividers.
        For i = 1 To 8
            DataGridView1.Rows(i + 1).Cells(1).Value = Form1.classname(i)
        Next
        For i = 1 To 8
            DataGridView1.Rows(i + 9).Cells(1).Value = Form1.classname(i + 8)
        Next
        For i = 1 To 8
            DataGridView1.Rows(i + 17).Cells(1).Value = Form1.classname(i + 16)
        Next

        For i = 1 To 36
            DataGridView1.Columns(i.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter  '   中央揃え

        Next
        For i = 0 To 36
            DataGridView1.Columns(i).Resizable = DataGridViewTriState.False
        Next
        For i = 0 To 26
            DataGridView1.Rows(i).Resizable = DataGridViewTriState.False
        Next
        ' Sorting is disabled because grid row minus one is used as the class index everywhere, so
        ' reordering rows would break that mapping.
        For Each column As DataGridViewColumn In DataGridView1.Columns()
            column.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        For i = 1 To 24
            For j = 1 To 35
                DataGridView1.Rows(i + 1).Cells(j + 1).Value = Form1.cellteach2(j, i)
            Next
        Next

        DataGridView1.Columns(0).ReadOnly = True
        DataGridView1.Columns(1).ReadOnly = True

        Me.TopMost = False

        ' Form1 builds its arrays here; the grid fill below reads cellsubject and cellcolor, so it
        ' must come after these calls.
        Form1.InputSurvey()                             '　一覧表の入力
        Form1.FirstProcess()                            '　初期文字列・配列の作成
        Form1.TeacherSubject()                          '授業担当教員の配列作成
        Form1.TeacherPiecesHours()                      '教員の授業コマ数の作成

        For i = 1 To 24
            For j = 1 To 35
                ' Slot j of class i goes to column j+1, row i+1; cellcolor 3 draws the text red,
                ' anything else black.
                DataGridView1.Rows(i + 1).Cells(j + 1).Value = Form1.cellsubject(j, i)
                If Form1.cellcolor(j, i) = 3 Then
                    DataGridView1.Rows(i + 1).Cells(j + 1).Style.ForeColor = Color.Red
                Else
                    DataGridView1.Rows(i + 1).Cells(j + 1).Style.ForeColor = Color.Black
                End If

            Next
        Next

        ' Back colours are cleared before the checks so that no earlier highlight remains.
        For i = 1 To 24
            For j = 1 To 35
                DataGridView1.Rows(i + 1).Cells(j + 1).Style.BackColor = Color.Empty
            Next
        Next

        '重複チェック
        For i = 1 To 24
            For j = 1 To 35
                For k = (i + 1) To 24
                    ' For each pair of classes i < k in slot j, the test compares class i's first
                    ' teacher with class k's first or second teacher. If they match, both cells
                    ' turn yellow unless class i's cell has cellcolor 3. For example, classes 3
                    ' and 7 with the same first teacher in slot 10 mark rows 4 and 8 of column 11.
                    If Form1.cellteach1(j, i) = Form1.cellteach1(j, k) Or Form1.cellteach1(j, i) = Form1.cellteach2(j, k) Then
                        If Form1.cellcolor(j, i) <> 3 Then
                            DataGridView1.Rows(i + 1).Cells(j + 1).Style.BackColor = Color.Yellow
                            DataGridView1.Rows(k + 1).Cells(j + 1).Style.BackColor = Color.Yellow
                        End If

                    End If
                Next
            Next
        Next

        '100%重複チェック
        For i = 1 To 5
            For j = 1 To 24
                ' Within day i, k runs over 7(i−1)+1 to +6 and l over 7(i−1)+2 to +7, comparing
                ' every two different periods of class j. An equal cellvalue that is not "×" and
                ' not one of bcontd(1) to bcontd(6) turns both cells cyan. On day 2, k runs 8–13
                ' and l runs 9–14, which are grid columns 9–15.
                For k = (i - 1) * 7 + 1 To (i - 1) * 7 + 6
                    For l = (i - 1) * 7 + 2 To (i - 1) * 7 + 7
                        If Form1.cellvalue(k, j) = Form1.cellvalue(l, j) And Not k = l And Form1.cellvalue(k, j) <> "×" Then
                            If Form1.cellvalue(k, j) <> Form1.bcontd(1) And Form1.cellvalue(k, j) <> Form1.bcontd(2) And Form1.cellvalue(k, j) <> Form1.bcontd(3) And Form1.cellvalue(k, j) <> Form1.bcontd(4) And Form1.cellvalue(k, j) <> Form1.bcontd(5) And Form1.cellvalue(k, j) <> Form1.bcontd(6) Then
                                DataGridView1.Rows(j + 1).Cells(k + 1).Style.BackColor = Color.Cyan
                                DataGridView1.Rows(j + 1).Cells(l + 1).Style.BackColor = Color.Cyan
                            End If

                        End If
                    Next
                Next
            Next
        Next


        '同時担任科目の判定
        For r As Integer = 1 To Form1.num
            For i = 1 To 35
                ' cellteacherpieses(i, r) above 1 means teacher r is counted more than once in
                ' slot i. Every class cell in that slot naming teachername(r) as first or second
                ' teacher is then marked yellow.
                If Form1.cellteacherpieses(i, r) > 1 Then
                    For k As Integer = 1 To 24
                        If Form1.cellteach1(i, k) = Form1.teachername(r) Then
                            DataGridView1.Rows(k + 1).Cells(i + 1).Style.BackColor = Color.Yellow
                        End If
                        If Form1.cellteach2(i, k) = Form1.teachername(r) Then
                            DataGridView1.Rows(k + 1).Cells(i + 1).Style.BackColor = Color.Yellow
                        End If
                    Next
                End If
            Next
        Next
        ' A freshly loaded form starts with nothing to undo.
        tnum = 0
    End Sub

    ''' <summary>
    ''' A single click picks the source cell. The swap goes ahead only when a double-click has
    ''' already picked a different column in the same class row, with both cells inside the slot
    ''' area (columns 2–36, rows 2–25).
    ''' </summary>
    Private Sub DataGridView1_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseClick

        co1 = e.ColumnIndex      'クリック列の取得
        ro1 = e.RowIndex         'クリック行の取得

        ' Not binds only to co1 = co2, so the test reads: different column, same row, and both
        ' cells past the header rows and the class-name column.
        If Not co1 = co2 And ro1 = ro2 And co1 > 1 And co2 > 1 And ro1 > 1 And ro2 > 1 And co1 < 37 And ro1 < 26 Then
            '縦座標の計算
            gtop1 = 85 + 18 * (ro1) - 100
            ' Top works out to 18·row − 15 and left to 43·column − 58; row 5, column 10 gives 75
            ' and 372. Past column 30 the box moves 100 px further left, so column 32 gives 1218.
            gleft1 = 42 + 43 * (co1) - 100
            If co1 > 30 Then
                gleft1 = 42 + 43 * (co1) - 100 - 100
            End If
            GroupBox1.Top = gtop1
            GroupBox1.Left = gleft1
            GroupBox1.Show()     ' シングルクリック時のグループボックス表示
            ' Grid row and column minus one give the class and slot indices into Form1's arrays.
            Label1.Text = Form1.classname(ro1 - 1)
            Label3.Text = ""
            Label4.Text = ""
            Label9.Text = Form1.cellsubject(co1 - 1, ro1 - 1)
            ' When the first and second teacher match there is a single teacher, so only one list
            ' of that teacher's other classes is built.
            If Form1.cellteach1(co1 - 1, ro1 - 1) = Form1.cellteach2(co1 - 1, ro1 - 1) Then '（代表者左・副担当右）
                Dim s1 As String = ""
                Label2.Text = Form1.cellteach1(co1 - 1, ro1 - 1)

                '同教員の授業クラス表示
                s1 = Form1.cellteach1(co1 - 1, ro1 - 1) & ":"
                ' Appends the subjects of other classes in this slot with the same first teacher,
                ' giving text such as "name: , A , B" for two matches.
                For i = 1 To 24
                    If Form1.cellteach1(co1 - 1, i) = Form1.cellteach1(co1 - 1, ro1 - 1) And Not i = ro1 - 1 Then
                        s1 = s1 & " , " & Form1.cellsubject(co1 - 1, i)
                    End If
                Next
                Label3.Text = s1

            Else

                Label2.Text = Form1.cellteach1(co1 - 1, ro1 - 1) & " , " & Form1.cellteach2(co1 - 1, ro1 - 1)
                Dim s1 As String
                Dim s2 As String

                '同教員の授業クラス表示
                s1 = Form1.cellteach1(co1 - 1, ro1 - 1) & ":"
                For i = 1 To 24
                    If Form1.cellteach1(co1 - 1, i) = Form1.cellteach1(co1 - 1, ro1 - 1) And Not i = ro1 - 1 Then
                        s1 = s1 & " , " & Form1.cellsubject(co1 - 1, i)
                    End If
                Next
                Label3.Text = s1

                ' The second teacher's list compares only against cellteach2 of the other classes.
                s2 = Form1.cellteach2(co1 - 1, ro1 - 1) & ":"
                For i = 1 To 24
                    If Form1.cellteach2(co1 - 1, i) = Form1.cellteach2(co1 - 1, ro1 - 1) And Not i = ro1 - 1 Then
                        s2 = s2 & " , " & Form1.cellsubject(co1 - 1, i)
                    End If
                Next
                Label4.Text = s2
            End If

            Dim dlgret As DialogResult
            dlgret = MessageBox.Show("入れ替えますか？", "確認", MessageBoxButtons.OKCancel)

            If dlgret = DialogResult.OK Then        '入れ替える
                ' Form1 performs the exchange in array coordinates (slots co1−1 and co2−1 of class
                ' ro1−1); the teacher tables must then be rebuilt before repainting.
                Form1.Changetwo(co1 - 1, ro1 - 1, co2 - 1)
                '担任科目・授業時数担当者の作成
                Form1.TeacherSubject()         '担任科目を入力
                Form1.TeacherPiecesHours()     '授業時数を入力

                '入替の戻し配列
                For j = 9 To 1 Step -1
                    For k = 1 To 4
                        back(j + 1, k) = back(j, k)
                    Next
                Next
                back(1, 1) = co1
                back(1, 2) = ro1
                back(1, 3) = co2
                back(1, 4) = ro2
                ' tnum stops at 10 because back holds only ten rows.
                tnum = Math.Min(tnum + 1, 10)
                Label13.Text = "戻し可能数残り：" & tnum.ToString
                重複調査()
                ' All four picks go to -1, so the guard fails until a new double-click and single
                ' click are made.
                co1 = -1
                ro1 = -1
                co2 = -1
                ro2 = -1

            Else                                   '　入れ替えない
                GroupBox1.Hide()    ' シングルクリック時のグループボックス非表示
                GroupBox2.Hide()    ' ダブルクリック時のグループボックス非表示
                DataGridView1.ClearSelection()
                co1 = -1
                ro1 = -1
                co2 = -1
                ro2 = -1

            End If

            ' Runs after either branch and hides both info boxes.
            GroupBox1.Hide()    ' シングルクリック時のグループボックス非表示
            GroupBox2.Hide()    ' ダブルクリック時のグループボックス非表示
            DataGridView1.ClearSelection()

        End If

    End Sub
    ''' <summary>
    ''' Repaints both grids from Form1's arrays. Form8's per-teacher table gets fitted fonts; this
    ''' grid's subjects and colours are redrawn from cleared back colours; finally Form8 cells turn
    ''' yellow where a teacher has more than one class in a slot. Callers rebuild the teacher tables
    ''' first.
    ''' </summary>
    Sub 重複調査()
        '重複データ表示  
        For i = 1 To Form1.num
            For j = 1 To 35
                Dim fontsize As Single
                If Form1.cellteachersubject(j, i) = "" Then
                    fontsize = 8
                Else
                    ' Font size is 42 divided by the text length, capped at 8: 7 characters give 6
                    ' pt, and 3 characters give 14, which is capped to 8. Empty text uses 8.
                    fontsize = 42 / Form1.cellteachersubject(j, i).Length
                    If fontsize > 8 Then
                        fontsize = 8
                    End If
                End If
                ' Form8's rows 2 onward are teachers 1 to Form1.num, and its columns 2–36 are the
                ' same 35 slots.
                Form8.DataGridView1.Rows(i + 1).Cells(j + 1).Style.Font = New Font("MS UI Gothic", fontsize, FontStyle.Regular)
                Form8.DataGridView1.Rows(i + 1).Cells(j + 1).Value = Form1.cellteachersubject(j, i)
            Next
        Next

        For i = 1 To 24
            For j = 1 To 35
                DataGridView1.Rows(i + 1).Cells(j + 1).Value = Form1.cellsubject(j, i)
                If Form1.cellcolor(j, i) = 3 Then
                    DataGridView1.Rows(i + 1).Cells(j + 1).Style.ForeColor = Color.Red
                Else
                    DataGridView1.Rows(i + 1).Cells(j + 1).Style.ForeColor = Color.Black
                End If

            Next
        Next

        For i = 1 To 24
            For j = 1 To 35
                ' Clearing first means a swap that removes a clash also removes its highlight.
                DataGridView1.Rows(i + 1).Cells(j + 1).Style.BackColor = Color.Empty
            Next
        Next

        '重複チェック
        For i = 1 To 24
            For j = 1 To 35
                For k = (i + 1) To 24
                    If Form1.cellteach1(j, i) = Form1.cellteach1(j, k) Or Form1.cellteach1(j, i) = Form1.cellteach2(j, k) Then
                        If Form1.cellcolor(j, i) <> 3 Then
                            DataGridView1.Rows(i + 1).Cells(j + 1).Style.BackColor = Color.Yellow
                            DataGridView1.Rows(k + 1).Cells(j + 1).Style.BackColor = Color.Yellow
                        End If

                    End If
                Next
            Next
        Next

        '100%重複チェック
        For i = 1 To 5
            For j = 1 To 24
                For k = (i - 1) * 7 + 1 To (i - 1) * 7 + 6
                    For l = (i - 1) * 7 + 2 To (i - 1) * 7 + 7
                        If Form1.cellvalue(k, j) = Form1.cellvalue(l, j) And Not k = l And Form1.cellvalue(k, j) <> "×" Then
                            If Form1.cellvalue(k, j) <> Form1.bcontd(1) And Form1.cellvalue(k, j) <> Form1.bcontd(2) And Form1.cellvalue(k, j) <> Form1.bcontd(3) And Form1.cellvalue(k, j) <> Form1.bcontd(4) And Form1.cellvalue(k, j) <> Form1.bcontd(5) And Form1.cellvalue(k, j) <> Form1.bcontd(6) Then
                                DataGridView1.Rows(j + 1).Cells(k + 1).Style.BackColor = Color.Cyan
                                DataGridView1.Rows(j + 1).Cells(l + 1).Style.BackColor = Color.Cyan
                            End If
                        End If
                    Next
                Next
            Next
        Next


        '同時担任科目の判定
        For r As Integer = 1 To Form1.num
            For i As Integer = 1 To 35
                If Form1.cellteacherpieses(i, r) > 1 Then
                    For k As Integer = 1 To 24
                        If Form1.cellteach1(i, k) = Form1.teachername(r) Then
                            DataGridView1.Rows(k + 1).Cells(i + 1).Style.BackColor = Color.Yellow
                        End If
                        If Form1.cellteach2(i, k) = Form1.teachername(r) Then
                            DataGridView1.Rows(k + 1).Cells(i + 1).Style.BackColor = Color.Yellow
                        End If
                    Next
                End If
            Next
        Next

        '重複確認データ
        For i = 1 To Form1.num
            For j = 1 To 35
                ' Every teacher and slot is set either way, so only current double bookings stay
                ' yellow on Form8.
                If Form1.cellteacherpieses(j, i) > 1 Then
                    Form8.DataGridView1.Rows(i + 1).Cells(j + 1).Style.BackColor = Color.Yellow
                Else
                    Form8.DataGridView1.Rows(i + 1).Cells(j + 1).Style.BackColor = Color.Empty
                End If
            Next
        Next


    End Sub
    ''' <summary>
    ''' A double-click picks the target cell (co2, ro2) and shows its class, subject, teachers and
    ''' their other classes in GroupBox2. No swap happens here; the next valid single click in the
    ''' same row does that.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick

        co2 = e.ColumnIndex      'クリック列の取得
        ro2 = e.RowIndex         'クリック行の取得

        ' The source may be any timetable cell in grid columns 2–36 and rows 2–25.
        If co2 > 1 And ro2 > 1 And co2 < 37 And ro2 < 26 Then
            '縦座標の計算

            gtop2 = 85 + 18 * (ro2) - 100
            ' Same placement formula as GroupBox1; row 3, column 20 gives top 39 and left 802.
            gleft2 = 42 + 43 * (co2) - 100
            If co2 > 30 Then
                gleft2 = 42 + 43 * (co2) - 100 - 100
            End If
            GroupBox2.Top = gtop2
            GroupBox2.Left = gleft2
            GroupBox2.Show()     ' ダブルクリック時のグループボックス表示

            Label5.Text = Form1.classname(ro2 - 1)
            Label7.Text = ""
            Label8.Text = ""
            Label10.Text = Form1.cellsubject(co2 - 1, ro2 - 1)
            ' A single teacher when both teacher fields match; otherwise both names and two lists
            ' are shown.
            If Form1.cellteach1(co2 - 1, ro2 - 1) = Form1.cellteach2(co2 - 1, ro2 - 1) Then
                Dim s1 As String = ""
                Label6.Text = Form1.cellteach1(co2 - 1, ro2 - 1)

                '同教員の授業クラス表示
                s1 = Form1.cellteach1(co2 - 1, ro2 - 1) & ":"
                For i = 1 To 24
                    If Form1.cellteach1(co2 - 1, i) = Form1.cellteach1(co2 - 1, ro2 - 1) And Not i = ro2 - 1 Then
                        s1 = s1 & " , " & Form1.cellsubject(co2 - 1, i)
                    End If
                Next
                Label7.Text = s1

            Else
                Dim s1 As String
                Dim s2 As String

                Label6.Text = Form1.cellteach1(co2 - 1, ro2 - 1) & " , " & Form1.cellteach2(co2 - 1, ro2 - 1)

                '同教員の授業クラス表示
                s1 = Form1.cellteach1(co2 - 1, ro2 - 1) & ":"
                For i = 1 To 24
                    If Form1.cellteach1(co2 - 1, i) = Form1.cellteach1(co2 - 1, ro2 - 1) And Not i = ro2 - 1 Then
                        s1 = s1 & " , " & Form1.cellsubject(co2 - 1, i)
                    End If
                Next
                Label7.Text = s1

                ' The second teacher's list compares only against cellteach2 of the other classes
                ' in this slot.
                s2 = Form1.cellteach2(co2 - 1, ro2 - 1) & ":"
                For i = 1 To 24
                    If Form1.cellteach2(co2 - 1, i) = Form1.cellteach2(co2 - 1, ro2 - 1) And Not i = ro2 - 1 Then
                        s2 = s2 & " , " & Form1.cellsubject(co2 - 1, i)
                    End If
                Next
                Label8.Text = s2


            End If

        End If

    End Sub

End Class
