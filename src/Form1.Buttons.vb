' Handles the main timetable grid's buttons. They paste text over a selected block with a one-step
' undo, fix or release cells, save and reload the grid as comma-separated text, fill places and
' teachers from the grade tables, and count each teacher's load. Grid cell (row r+1, column c+1)
' mirrors the shared arrays at index (c, r), column first, so grid rows 2–25 and columns 2–36 hold
' array rows 1–24 and columns 1–35. A cellcolor of 3 marks a fixed cell and pairs with a red fore
' colour, while 0 pairs with black. After the arrays change, 再計算処理 or the chain InputSurvey, 入力処理,
' 重複確認Form1 recomputes the derived data.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ro1..ro2 and co1..co2 are grid indexes, so the arrays are addressed one lower; for example,
    ''' grid row 3, column 5 is cellsubject(4, 2).
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'セルコピー・貼付け

        'セルの選択依頼

        Dim r As Integer
        Dim c As Integer
        '定型セルコピー準備
        ' The old subjects and colors are copied out before the same range is overwritten below.
        ' Reversing these two loops would save the new text instead.
        For r = ro1 To ro2   '抜き出し範囲
            For c = co1 To co2
                '全数字・文字列コピー準備
                temp1(c, r) = cellsubject(c - 1, r - 1)
                temp2(c, r) = cellcolor(c - 1, r - 1)
            Next
        Next
        ' Recording the block lets Button26 restore it, and showing Button26 offers that undo.
        tempok = True
        temprange = {co1, ro1, co2, ro2}
        Button26.Show()

        '貼付け表示
        '置き換
        For r = ro1 To ro2
            For c = co1 To co2
                DataGridView1.Rows(r).Cells(c).Value = TextBox1.Text
                cellsubject(c - 1, r - 1) = TextBox1.Text
                ' CheckBox1 decides whether every pasted cell becomes fixed (3, red) or free (0,
                ' black).
                If CheckBox1.Checked = True Then
                    DataGridView1.Rows(r).Cells(c).Style.ForeColor = Color.Red
                    cellcolor(c - 1, r - 1) = 3
                Else
                    DataGridView1.Rows(r).Cells(c).Style.ForeColor = Color.Black
                    cellcolor(c - 1, r - 1) = 0
                End If
            Next
        Next
        ' With CheckBox2 ticked, the same check chain as Button35 runs on the new contents
        ' straight away.
        If CheckBox2.Checked = True Then
            InputSurvey()
            入力処理()
            重複確認Form1()
        End If
        DataGridView1.ClearSelection()
    End Sub
    ''' <summary>
    ''' Fixes the selected block without touching its text, then hides GroupBox1.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        '固定
        For r = ro1 To ro2
            For c = co1 To co2
                DataGridView1.Rows(r).Cells(c).Style.ForeColor = Color.Red
                cellcolor(c - 1, r - 1) = 3
            Next
        Next
        GroupBox1.Hide()
        DataGridView1.ClearSelection()
    End Sub
    ''' <summary>
    ''' Releases the selected block. The loop order is swapped from Button3, but each cell still
    ''' ends at 0 and black.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        '解除
        For c = co1 To co2
            For r = ro1 To ro2
                DataGridView1.Rows(r).Cells(c).Style.ForeColor = Color.Black
                cellcolor(c - 1, r - 1) = 0
            Next
        Next
        GroupBox1.Hide()
        DataGridView1.ClearSelection()
    End Sub
    ''' <summary>
    ''' Opens Form2 at the screen's top-left corner and keeps it above other windows.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        'すべて
        Form2.Show()
        Form2.WindowState = FormWindowState.Normal
        Form2.TopMost = True
        Form2.Top = 0
        Form2.Left = 0

    End Sub

    ''' <summary>
    ''' Form2 stays on top, and Form1 gives up its own topmost state so it can drop behind.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Form2.Show()
        Form2.TopMost = True
        TopMost = False
    End Sub
    ''' <summary>
    ''' Button31 (印刷用data保存) saves the same layout into ExcelCVSdata, the folder CVStext reads.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click, Button31.Click
        Dim writestr As String
        writestr = Now.ToString("yyyy/MM/dd HH:mm:ss")
        Dim Sr As System.IO.StreamWriter = Nothing
        ' A click on Button31 picks the ExcelCVSdata folder, and any other sender picks Backup.
        Dim S As String = System.IO.Path.GetFullPath(If(sender Is Button31, ".\Data\ExcelCVSdata\", ".\Data\Backup\"))
        Dim fd As New SaveFileDialog()
        fd.FileName = S
        fd.InitialDirectory = S

        fd.Title = "保存するファイルを選択してください"
        If fd.ShowDialog() = DialogResult.OK Then
        Else
            Return
        End If

        Try
            ' The second argument, False, overwrites an existing file instead of appending to it.
            Sr = New System.IO.StreamWriter(fd.FileName, False, System.Text.Encoding.GetEncoding("utf-8"))

            ' The whole save is a single line: a timestamp, the 24 × 35 = 840 cell texts, then the
            ' 840 colour codes, each followed by a comma. Cell texts must not contain commas, or
            ' every later field shifts when the file is split on reload.
            Sr.Write(writestr & ",")

            For r = 2 To 25
                For c = 2 To 36
                    ' Both passes visit the cells row by row in the same order, because grid row
                    ' r, column c is cellcolor(c - 1, r - 1), which the second pass writes as
                    ' cellcolor(c, r).
                    Sr.Write(DataGridView1.Rows(r).Cells(c).Value & ",")
                Next
            Next
            For r = 1 To 24
                For c = 1 To 35
                    Sr.Write(cellcolor(c, r).ToString & ",")
                Next
            Next
            Sr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "保存できませんでした。")
        End Try

    End Sub
    ''' <summary>
    ''' Keeps two generations, AutoBackup01.txt as the newest and AutoBackup02.txt as the one
    ''' before, and then writes the current grid in Button6's format.
    ''' </summary>
    Public Sub 自動保存()
        '▼呼び込み時に保存ファイルをバックアップ
        Dim S1 As String = System.IO.Path.GetFullPath(".\Data\AutoBackup\AutoBackup01.txt")
        Dim S2 As String = System.IO.Path.GetFullPath(".\Data\AutoBackup\AutoBackup02.txt")
        ' Taken together, the two branches copy 01 over 02 whenever 01 exists. When 01 is missing,
        ' nothing is copied and 02 keeps its contents.
        If System.IO.File.Exists(S2) And System.IO.File.Exists(S1) Then
            '保存ファイルが存在していたら、copy先ファイルを削除した後、コピー
            System.IO.File.Delete(S2)
            System.IO.File.Copy(S1, S2)
        Else
            '保存先ファイルが存在しない場合、コピー
            If System.IO.File.Exists(S1) And System.IO.File.Exists(S2) = False Then
                System.IO.File.Copy(S1, S2)
            End If

        End If

        Dim writestr As String
        writestr = Now.ToString("yyyy/MM/dd HH:mm:ss")
        Dim Sr As System.IO.StreamWriter = Nothing
        Try
            ' The layout is identical to Button6's, so Button7 can reload this file.
            Sr = New System.IO.StreamWriter(S1, False, System.Text.Encoding.GetEncoding("utf-8"))

            Sr.Write(writestr & ",")

            For r = 2 To 25
                For c = 2 To 36
                    Sr.Write(DataGridView1.Rows(r).Cells(c).Value & ",")
                Next
            Next
            For r = 1 To 24
                For c = 1 To 35
                    Sr.Write(cellcolor(c, r).ToString & ",")
                Next
            Next
            Sr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "保存できませんでした。")
        End Try
    End Sub

    ''' <summary>
    ''' Loads a file in Button6's format and asks the user to confirm using its timestamp before any
    ''' cell is replaced.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim sr As System.IO.StreamReader = Nothing
        Dim fd As New OpenFileDialog
        Dim S As String = System.IO.Path.GetFullPath(".\Data\Backup\")

        ' Background highlights are cleared before the dialog opens, so they are gone even if the
        ' user cancels.
        For r = 1 To 24
            For c = 1 To 35
                DataGridView1.Rows(r + 1).Cells(c + 1).Style.BackColor = Color.Empty
            Next
        Next

        fd.InitialDirectory = S
        fd.FileName = S
        fd.Title = "開くファイルを選択してください"

        If fd.ShowDialog() = DialogResult.OK Then
        Else
            Return
        End If

        Try
            sr = New System.IO.StreamReader(fd.FileName, System.Text.Encoding.GetEncoding("utf-8"))

            Dim Alltext As String = sr.ReadLine
            ' S2(0) is the timestamp, S2(1)–S2(840) are the texts, and S2(841)–S2(1680) are the
            ' colour codes. A shorter line throws IndexOutOfRangeException, which the Catch below
            ' reports.
            Dim S2() As String = Alltext.Split(","c)

            Dim cellremain As Integer

            Dim datentime As String
            datentime = S2(0)

            Dim Check As DialogResult = MessageBox.Show("呼込データ作成は" & datentime & "です", "確認", MessageBoxButtons.OKCancel)
            ' Exit Sub inside the Try still runs Finally, so the reader is closed. The grid stays
            ' unchanged and yobiok keeps its earlier value.
            If Check = DialogResult.Cancel Then
                Exit Sub
            End If

            cellremain = 1
            For r = 2 To 25
                For c = 2 To 36
                    DataGridView1.Rows(r).Cells(c).Value = S2(cellremain)
                    cellsubject(c - 1, r - 1) = S2(cellremain)
                    cellremain += 1
                Next
            Next

            For r = 1 To 24
                For c = 1 To 35
                    ' Only the exact text "3" fixes a cell; any other value, including an empty
                    ' field, releases it.
                    If S2(cellremain) = "3" Then
                        DataGridView1.Rows(r + 1).Cells(c + 1).Style.ForeColor = Color.Red
                        cellcolor(c, r) = 3
                    Else
                        DataGridView1.Rows(r + 1).Cells(c + 1).Style.ForeColor = Color.Black
                        cellcolor(c, r) = 0
                    End If
                    cellremain += 1
                Next
            Next

            '再計算
            再計算処理()
            ' yobiok becomes True only after every cell is loaded and recomputed. An exception
            ' part way through sets it False but leaves the cells already written.
            yobiok = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "呼込できませんでした。")
            yobiok = False
        Finally
            If sr IsNot Nothing Then
                sr.Close()
                sr.Dispose()
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Parses the same layout as Button7, but from ExcelCVSdata. It shows no timestamp
    ''' confirmation, does not clear highlights and does not touch yobiok.
    ''' </summary>
    Public Sub CVStext()
        'CVS取り込み
        Dim sr As System.IO.StreamReader = Nothing
        Dim fd As New OpenFileDialog

        Dim S As String = System.IO.Path.GetFullPath(".\Data\ExcelCVSdata\")

        fd.InitialDirectory = S
        fd.FileName = S
        fd.Title = "開くファイルを選択してください"

        If fd.ShowDialog() = DialogResult.OK Then
        Else
            Return
        End If

        Try

            sr = New System.IO.StreamReader(fd.FileName, System.Text.Encoding.GetEncoding("utf-8"))

            'CVS解析
            Dim Alltext As String = sr.ReadLine
            Dim S2() As String = Alltext.Split(","c)

            Dim cellremain As Integer
            cellremain = 1
            For r = 2 To 25
                For c = 2 To 36
                    DataGridView1.Rows(r).Cells(c).Value = S2(cellremain)
                    cellsubject(c - 1, r - 1) = S2(cellremain)
                    cellremain += 1
                Next
            Next
            For r = 1 To 24
                For c = 1 To 35
                    If S2(cellremain) = "3" Then
                        DataGridView1.Rows(r + 1).Cells(c + 1).Style.ForeColor = Color.Red
                        cellcolor(c, r) = 3
                    Else
                        DataGridView1.Rows(r + 1).Cells(c + 1).Style.ForeColor = Color.Black
                        cellcolor(c, r) = 0
                    End If
                    cellremain += 1
                Next
            Next
            '再計算
            再計算処理()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "呼込できませんでした。")
        Finally
            If sr IsNot Nothing Then
                sr.Close()
                sr.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Empties every cell and resets subject, colour, both teacher slots and place for all 24 × 35
    ''' array entries.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        '最初に戻す
        Button27.Hide()

        'データが入力されているセルをすべてクリア
        For c = 2 To 36
            For r = 2 To 25
                DataGridView1.Rows(r).Cells(c).Value = ""
                DataGridView1.Rows(r).Cells(c).Style.BackColor = Color.Empty
                cellcolor(c - 1, r - 1) = 0
                cellsubject(c - 1, r - 1) = ""
                cellteach1(c - 1, r - 1) = ""
                cellteach2(c - 1, r - 1) = ""
                cellplace(c - 1, r - 1) = ""
            Next
        Next

        ' Form8's grid is cleared only while Form8 is visible, but cellteachersubject is cleared
        ' for teachers 1 to num in every case.
        For c = 1 To 35
            For t = 1 To num
                If Form8.Visible = True Then
                    Form8.DataGridView1.Rows(t + 1).Cells(c + 1).Value = ""
                    Form8.DataGridView1.Rows(t + 1).Cells(c + 1).Style.BackColor = Color.Empty
                End If
                cellteachersubject(c, t) = ""
            Next
        Next

    End Sub

    ''' <summary>
    ''' Does the same as Button1, so other forms can trigger a paste. It ends by activating Form1 so
    ''' focus returns here.
    ''' </summary>
    Public Sub Copywork()
        Dim r As Integer
        Dim c As Integer
        '定型セルコピー準備
        For r = ro1 To ro2   '抜き出し範囲
            For c = co1 To co2
                '全数字・文字列コピー準備
                temp1(c, r) = cellsubject(c - 1, r - 1)
                temp2(c, r) = cellcolor(c - 1, r - 1)
            Next
        Next

        tempok = True
        temprange = {co1, ro1, co2, ro2}
        Button26.Show()

        '置き換
        For r = ro1 To ro2
            For c = co1 To co2
                DataGridView1.Rows(r).Cells(c).Value = TextBox1.Text
                cellsubject(c - 1, r - 1) = TextBox1.Text
                If CheckBox1.Checked = True Then
                    DataGridView1.Rows(r).Cells(c).Style.ForeColor = Color.Red
                    cellcolor(c - 1, r - 1) = 3
                Else
                    DataGridView1.Rows(r).Cells(c).Style.ForeColor = Color.Black
                    cellcolor(c - 1, r - 1) = 0
                End If
            Next
        Next
        If CheckBox2.Checked = True Then
            InputSurvey()
            入力処理()
            重複確認Form1()
        End If

        DataGridView1.ClearSelection()
        Activate()
    End Sub

    ''' <summary>
    ''' Here r runs over columns 1–35 and c over rows 1–24, matching cellsubject(column, row). Rows
    ''' 1–8, 9–16 and 17–24 look up grade1, grade2 and grade3 respectively.
    ''' </summary>
    Public Sub FirstProcess()
        '希望表から教科・場所・教師を策定2018.06.29
        For c = 1 To 8
            For r = 1 To 35
                For t = 1 To 28
                    ' A "×" cell copies "×" into place and both teachers and stops searching the
                    ' table.
                    If cellsubject(r, c) = "×" Then
                        cellplace(r, c) = "×"
                        cellteach1(r, c) = "×"
                        cellteach2(r, c) = "×"
                        Exit For
                    End If
                    ' The first table entry t whose subject matches wins. When no entry matches,
                    ' place and teachers keep whatever they held before.
                    If cellsubject(r, c) = grade1(c, t, 1) Then
                        cellplace(r, c) = grade1(c, t, 2)
                        cellteach1(r, c) = grade1(c, t, 3)
                        cellteach2(r, c) = grade1(c, t, 4)
                        Exit For
                    End If
                Next
            Next
        Next
        ' The row is shifted into the table's 1–8 range; for example, row 10 reads grade2(2, t,
        ' …).
        For c = 9 To 16
            For r = 1 To 35
                For t = 1 To 28
                    If cellsubject(r, c) = "×" Then
                        cellplace(r, c) = "×"
                        cellteach1(r, c) = "×"
                        cellteach2(r, c) = "×"
                        Exit For
                    End If
                    If cellsubject(r, c) = grade2(c - 8, t, 1) Then
                        cellplace(r, c) = grade2(c - 8, t, 2)
                        cellteach1(r, c) = grade2(c - 8, t, 3)
                        cellteach2(r, c) = grade2(c - 8, t, 4)
                        Exit For
                    End If
                Next
            Next
        Next
        ' Row 17 maps to grade3(1, t, …) and row 24 to grade3(8, t, …).
        For c = 17 To 24
            For r = 1 To 35
                For t = 1 To 28
                    If cellsubject(r, c) = "×" Then
                        cellplace(r, c) = "×"
                        cellteach1(r, c) = "×"
                        cellteach2(r, c) = "×"
                        Exit For
                    End If
                    If cellsubject(r, c) = grade3(c - 16, t, 1) Then
                        cellplace(r, c) = grade3(c - 16, t, 2)
                        cellteach1(r, c) = grade3(c - 16, t, 3)
                        cellteach2(r, c) = grade3(c - 16, t, 4)
                        Exit For
                    End If
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Swaps all six attributes between columns i and ii of row j through temporaries. The grid
    ''' itself is not redrawn here, and i = ii leaves everything unchanged.
    ''' </summary>
    Public Sub Changetwo(i As Integer, j As Integer, ii As Integer)
        'Changeボタン
        Dim subject, value, teach1, teach2, place As String
        Dim col As Integer
        subject = cellsubject(i, j)
        value = cellvalue(i, j)
        teach1 = cellteach1(i, j)
        teach2 = cellteach2(i, j)
        place = cellplace(i, j)
        col = cellcolor(i, j)

        cellsubject(i, j) = cellsubject(ii, j)
        cellvalue(i, j) = cellvalue(ii, j)
        cellteach1(i, j) = cellteach1(ii, j)
        cellteach2(i, j) = cellteach2(ii, j)
        cellplace(i, j) = cellplace(ii, j)
        cellcolor(i, j) = cellcolor(ii, j)


        cellsubject(ii, j) = subject
        cellvalue(ii, j) = value
        cellteach1(ii, j) = teach1
        cellteach2(ii, j) = teach2
        cellplace(ii, j) = place
        cellcolor(ii, j) = col

    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        'print
        Call InputSurvey()
    End Sub

    ''' <summary>
    ''' For each column t and teacher n, sums quarter units over rows 1–24 and then divides by 4. A
    ''' teacher holding both slots adds 2 + 2 = 4, giving 1. A sole teacher of an ordinary subject
    ''' adds 4. For "体", a sole teacher adds 2 in rows 7 and 23 and 1 elsewhere.
    ''' </summary>
    Public Sub TeacherPiecesHours()
        '教師ひとりひとりのコマを計算
        Dim t, n As Integer
        For t = 1 To 35
            For n = 1 To Form3.num
                cellteacherpieses(t, n) = 0
                cellteacherpiesescolor(t, n) = 0
                For d = 1 To 25 - 1
                    If cellteach1(t, d) = teachername(n) Then
                        If cellteach2(t, d) = teachername(n) Then
                            cellteacherpieses(t, n) = cellteacherpieses(t, n) + 2
                            ' The colour flag is raised only when the teacher holds both slots of
                            ' a fixed cell.
                            If cellcolor(t, d) = 3 Then
                                cellteacherpiesescolor(t, n) = 3
                            End If
                        Else
                            If cellsubject(t, d) = "体" Then
                                If d = 7 Or d = 23 Then
                                    cellteacherpieses(t, n) = cellteacherpieses(t, n) + 2
                                Else
                                    cellteacherpieses(t, n) = cellteacherpieses(t, n) + 1

                                End If
                            Else
                                cellteacherpieses(t, n) = cellteacherpieses(t, n) + 4
                            End If
                        End If
                    End If
                Next
                For d = 1 To 25 - 1
                    If cellteach2(t, d) = teachername(n) Then
                        If cellteach1(t, d) = teachername(n) Then
                            cellteacherpieses(t, n) = cellteacherpieses(t, n) + 2
                        Else
                            If cellsubject(t, d) = "体" Then
                                If d = 7 Or d = 23 Then
                                    cellteacherpieses(t, n) = cellteacherpieses(t, n) + 2
                                Else
                                    cellteacherpieses(t, n) = cellteacherpieses(t, n) + 1

                                End If
                            Else
                                cellteacherpieses(t, n) = cellteacherpieses(t, n) + 4
                            End If
                        End If
                    End If
                Next
                ' Because both loops add 2 for a doubled teacher, that teacher is not counted
                ' twice, and the division turns quarter units back into pieces.
                cellteacherpieses(t, n) = cellteacherpieses(t, n) / 4
            Next
        Next
    End Sub

    ''' <summary>
    ''' Uses the same quarter-unit weighting as TeacherPiecesHours, summed over all rows and columns
    ''' for each teacher.
    ''' </summary>
    Public Sub TeacherHoursProcess()
        'teacherhours配列
        '教師ひとりひとりのコマの計算をし、それを配列teacherhours4倍で保存

        Dim n, t, d As Integer
        For n = 1 To num
            teacherhours(n) = 0
            For t = 1 To 24
                For d = 1 To 35
                    If teachername(n) = cellteach1(d, t) Then
                        If teachername(n) = cellteach2(d, t) Then
                            teacherhours(n) = teacherhours(n) + 2
                        Else
                            If cellsubject(d, t) = "体" Then
                                If t = 7 Or t = 23 Then
                                    teacherhours(n) = teacherhours(n) + 2
                                Else
                                    teacherhours(n) = teacherhours(n) + 1
                                End If
                            Else
                                teacherhours(n) = teacherhours(n) + 4
                            End If
                        End If
                    End If
                Next
            Next
        Next
        For n = 1 To num
            For t = 1 To 24
                For d = 1 To 35
                    If teachername(n) = cellteach2(d, t) Then
                        If teachername(n) = cellteach1(d, t) Then
                            teacherhours(n) = teacherhours(n) + 2
                        Else
                            If cellsubject(d, t) = "体" Then
                                If t = 7 Or t = 23 Then
                                    teacherhours(n) = teacherhours(n) + 2
                                Else
                                    teacherhours(n) = teacherhours(n) + 1
                                End If
                            Else
                                teacherhours(n) = teacherhours(n) + 4
                            End If
                        End If
                    End If
                Next
            Next
        Next
        For n = 1 To num
            teacherhours(n) = teacherhours(n) / 4
        Next

        '降順計算
        Dim y = (From x In teacherhours Distinct Order By x Descending Select x).ToArray
        For i = 1 To num
            teacherhoursnum(i) = Array.IndexOf(y, teacherhours(i)) + 1
        Next
    End Sub

    ''' <summary>
    ''' Button36 (自動Try40) runs the same with the clash repairs repeated 40 times.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click, Button36.Click
        ' The result windows Form4, Form5 and Form6 are closed before the run so that they do not
        ' show stale data.
        If Form4.Visible = True Then
            Form4.Close()
        End If
        If Form5.Visible = True Then
            Form5.Close()
        End If
        If Form6.Visible = True Then
            Form6.Close()
        End If
        Form15.Show()
        Form15.TopMost = True


        Call InputSurvey()
        Call FirstProcess()
        Call 入力処理()
        ' When misscheck1 is False, the run stops after 入力処理, highlights are cleared and 自動4 is
        ' skipped.
        If misscheck1 = False Then
            Form15.Hide()
            For r = 1 To 24
                For c = 1 To 35

                    DataGridView1.Rows(r + 1).Cells(c + 1).Style.BackColor = Color.Empty

                Next
            Next
        Else
            Form4.Close()
            Form5.Close()
            Form6.Close()
            TopMost = False
            自動4(If(sender Is Button36, 40, 1))
            ' Teacher loads, piece counts and subject tables are recomputed from the arrays after
            ' 自動4 has changed them.
            TeacherHoursProcess()
            TeacherPiecesHours()
            重複教師教科処理()
            TeacherSubject()
            Form15.Close()
        End If

    End Sub
    ''' <summary>
    ''' Writes cellsubject into the grid and colours clashes: yellow where a teacher appears twice
    ''' in one column, cyan where a subject repeats within a row.
    ''' </summary>
    Public Sub Hyouji()
        For r = 1 To 24
            For c = 1 To 35

                DataGridView1.Rows(r + 1).Cells(c + 1).Style.BackColor = Color.Empty

            Next
        Next

        For r = 1 To 24
            For c = 1 To 35

                DataGridView1.Rows(r + 1).Cells(c + 1).Value = cellsubject(c, r)
                ' Each row r is compared only with later rows m, so each pair is tested once. Both
                ' its teach1 and teach2 are checked against row r's teach1.
                For m = r + 1 To 25 - 1
                    If cellteach1(c, r) = cellteach1(c, m) Or cellteach1(c, r) = cellteach2(c, m) Then
                        ' Only row r's fixed state is checked; a clash whose first cell is fixed
                        ' stays uncoloured.
                        If cellcolor(c, r) <> 3 Then
                            DataGridView1.Rows(r + 1).Cells(c + 1).Style.BackColor = Color.Yellow
                            DataGridView1.Rows(m + 1).Cells(c + 1).Style.BackColor = Color.Yellow
                        End If
                    End If
                Next
            Next
        Next
        '教科重複の色化
        For q = 0 To 5 - 1
            For r = 1 To 24
                ' Columns are grouped in blocks of seven, and only pairs inside one block are
                ' compared; for example, q = 2 compares columns 15–21.
                For c1 = 1 + q * 7 To 6 + q * 7
                    For c = c1 + 1 To 7 + q * 7
                        If cellsubject(c1, r) = cellsubject(c, r) Then
                            If cellcolor(c1, r) <> 3 Then
                                ' Cyan is painted after yellow, so a cell that has both kinds of
                                ' clash shows cyan.
                                DataGridView1.Rows(r + 1).Cells(c1 + 1).Style.BackColor = Color.Cyan
                                DataGridView1.Rows(r + 1).Cells(c + 1).Style.BackColor = Color.Cyan
                            End If
                        End If
                    Next
                Next
            Next
        Next
    End Sub
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        'text入力
        Call CVStext()
    End Sub

    ''' <summary>
    ''' Fixes every cell whose subject equals Form2's TextBox1 text; cells with other subjects keep
    ''' their state.
    ''' </summary>
    Public Sub SubjectFixed()
        '教科固定（Form2クリック）
        For r = 1 To 25
            For c = 1 To 36 - 1
                If cellsubject(c, r) = Form2.TextBox1.Text Then
                    DataGridView1.Rows(r + 1).Cells(c + 1).Style.ForeColor = Color.Red
                    cellcolor(c, r) = 3
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' The reverse of SubjectFixed: every matching cell is released to 0 and black.
    ''' </summary>
    Public Sub SubjectCancel()
        '教科解除（Form2クリック）
        For r = 1 To 25
            For c = 1 To 36 - 1
                If cellsubject(c, r) = Form2.TextBox1.Text Then
                    DataGridView1.Rows(r + 1).Cells(c + 1).Style.ForeColor = Color.Black
                    cellcolor(c, r) = 0
                End If
            Next
        Next
    End Sub
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        'エラー
        Form4.Show()
        ' Setting TopMost to True and then False brings the window to the front without leaving it
        ' permanently on top.
        Form4.TopMost = True
        Form4.WindowState = FormWindowState.Normal
        Form4.TopMost = False
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click, Button19.Click
        ' Button18 and Button19 share this handler, choosing between Form5 and Form6 by sender.
        Dim f As Form = If(sender Is Button18, Form5, Form6)
        f.Show()
        f.TopMost = True
        f.WindowState = FormWindowState.Normal
        f.TopMost = False
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        'setup
        If Form3.Visible = False Then
            Form3.StartPosition = FormStartPosition.CenterScreen
            Form3.Show()
        Else
            Form3.WindowState = FormWindowState.Normal
            Form3.TopMost = True
            Form3.Top = 20
            Form3.Left = 20
            Form3.TopMost = False
        End If
    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        '初期処理
        InputSurvey()
        FirstProcess()
    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        '集計再計算
        InputSurvey()
        再計算処理()
    End Sub

    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles Button35.Click
        '入力check（Copywork の確認を貼付けなしで）
        InputSurvey()
        入力処理()
        重複確認Form1()
    End Sub

    Dim temprange() As Integer    'temp1・temp2 に残した範囲（co1, ro1, co2, ro2）

    ''' <summary>
    ''' Restores the block saved by the last paste, including text, fixed state and fore colour.
    ''' </summary>
    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        '戻し
        For r = temprange(1) To temprange(3)
            For c = temprange(0) To temprange(2)
                DataGridView1.Rows(r).Cells(c).Value = temp1(c, r)
                cellsubject(c - 1, r - 1) = temp1(c, r)
                cellcolor(c - 1, r - 1) = temp2(c, r)
                DataGridView1.Rows(r).Cells(c).Style.ForeColor = If(temp2(c, r) = 3, Color.Red, Color.Black)
            Next
        Next
        ' Hiding the button limits the undo to one step per paste.
        Button26.Hide()
    End Sub

    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click
        '閉じる
        Close()
    End Sub

    Private Sub Form1_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' Moving the pointer over the bare form surface closes the GroupBox1 panel and drops the
        ' grid selection.
        GroupBox1.Hide()
        DataGridView1.ClearSelection()
    End Sub

    ''' <summary>
    ''' Shows f, or brings it back when it is already open, as Button14 does with Form4.
    ''' </summary>
    Private Sub フォーム表示(f As Form)
        f.Show()
        f.TopMost = True
        f.WindowState = FormWindowState.Normal
        f.TopMost = False
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        フォーム表示(Form7)
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        フォーム表示(Form8)
    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        フォーム表示(Form9)
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        フォーム表示(Form10)
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        フォーム表示(Form11)
    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        フォーム表示(Form12)
    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        フォーム表示(Form13)
    End Sub

    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        'Form14 は Form8 の表に書き込み、閉じるとき Form8 も閉じる
        フォーム表示(Form8)
        フォーム表示(Form14)
    End Sub

End Class
