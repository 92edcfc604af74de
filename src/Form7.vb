' Edits a teacher-by-slot absence grid, in which each teacher row holds 35 slot cells laid out as
' five days of seven periods, and each cell is "×" (absent, shown pink) or "・". Dragging the mouse
' across cells records a rectangle and shows GroupBox1 beside it; Button2 and Button3 then fill
' that rectangle. Form1.cellabsence(slot, teacher), indexed from 1, is the shared copy of the
' grid. Grid cell (row teacher+1, column slot+1) maps to it. Other buttons copy the grid into that
' array, restore the grid from it, or save and load it as a comma-separated file under
' .\Data\AbsenceData.
Imports System.IO

Public Class Form7

    '--- データテーブル ---
    Dim gridTable = New DataTable
    '休み状態入力領域処理時の座標変数
    Dim co1, ro1, co2, ro2, gtop, gleft As Integer

    Private Sub Form7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The form and grid grow 18 pixels per teacher; for example, num=10 gives a grid height of
        ' 255 and a form height of 370.
        Me.Height = 75 + Form1.num * 18 + 115
        Me.TopMost = False
        DataGridView1.Height = 75 + Form1.num * 18

        '自動調整無し
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None

        gridTable.Columns.Add("ID")
        For i = 1 To 36
            gridTable.Columns.Add(i.ToString)
        Next

        ' Adds num+2 rows: row 0 holds day names, row 1 holds period numbers, and rows 2 to num+1
        ' hold teachers.
        For i = 1 To Form1.num + 2
            gridTable.Rows.Add(i)
        Next

        'DataTableをDataGridViewに設定する
        DataGridView1.DataSource = gridTable


        'セル幅調整
        'ID,col
        DataGridView1.Columns(0).Width = 20

        DataGridView1.Rows(0).Height = 15

        DataGridView1.Columns(1).Width = 45
        For i = 2 To 36
            DataGridView1.Columns(i).Width = 42
        Next

        For i = 1 To Form1.num + 2
            DataGridView1.Rows(i).Height = 18
        Next


        '行と列の間のdividerWidth調整
        '列
        For i = 1 To 36 Step 7
            ' Draws dividers after columns 1, 8, 15, 22, 29 and 36, which separates the name
            ' column from each seven-period day block.
            DataGridView1.Columns(i).DividerWidth = 2
        Next

        '行
        DataGridView1.Rows(1).DividerHeight = 2

        ' Separates the consecutive blocks of num1, num2 and num3 teacher rows.
        DataGridView1.Rows(Form1.num1 + 1).DividerHeight = 2
        DataGridView1.Rows(Form1.num1 + Form1.num2 + 1).DividerHeight = 2
        DataGridView1.Rows(Form1.num1 + Form1.num2 + Form1.num3 + 1).DividerHeight = 2

        'セル内追記
        DataGridView1.RowHeadersVisible = False
        Dim strrow() As String
        strrow = {"1", "2", "3", "4", "5", "6", "7"}

        For k = 0 To 6
            For j = 0 To 4
                ' Writes the period numbers 1 to 7 into each day block; for example, k=0 and j=2
                ' gives column 16, the first period of the third day.
                DataGridView1.Rows(1).Cells(k + 2 + j * 7).Value = strrow(k)
            Next
        Next


        ' Puts each day name over the fourth column of its block (5, 12, 19, 26, 33), which
        ' centres it over the seven periods.
        DataGridView1.Rows(0).Cells(5).Value = "月"
        DataGridView1.Rows(0).Cells(12).Value = "火"
        DataGridView1.Rows(0).Cells(19).Value = "水"
        DataGridView1.Rows(0).Cells(26).Value = "木"
        DataGridView1.Rows(0).Cells(33).Value = "金"

        'cell内文字列位置を中央に
        For i = 2 To 36
            ' Looking the column up by name gives the same column as index i, because the column
            ' names match their indexes.
            DataGridView1.Columns(i.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

        'リサイズ禁止
        For i = 0 To 36
            DataGridView1.Columns(i).Resizable = DataGridViewTriState.False
        Next
        For i = 0 To Form1.num + 1
            DataGridView1.Rows(i).Resizable = DataGridViewTriState.False
        Next

        '列ソート無効
        For Each column As DataGridViewColumn In DataGridView1.Columns
            column.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        'ID,講師名列を読み込み専用にする
        DataGridView1.Columns(0).ReadOnly = True
        DataGridView1.Columns(1).ReadOnly = True

        '講師名入力
        '行の中から固定ヘッダー分を調べる
        For i = 1 To Form1.num
            DataGridView1.Rows(1 + i).Cells(1).Value = Form1.teachername(i)
        Next

        '休み配列cellabsenceに・を入れてセル内に・を追記
        For j = 1 To Form1.num
            For i = 1 To 35
                ' Resets the shared array as well as the grid, so opening this form discards any
                ' earlier absence data in cellabsence.
                Form1.cellabsence(i, j) = "・"
                DataGridView1.Rows(1 + j).Cells(i + 1).Value = "・"
            Next
        Next

        Me.TopMost = False

    End Sub

    '休み状態入力領域処理
    Private Sub DataGridView1_CellMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown

        ' Only records the anchor cell; the work happens on mouse-up.
        co1 = e.ColumnIndex()
        ro1 = e.RowIndex()

    End Sub

    Private Sub DataGridView1_CellMouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseUp

        co2 = e.ColumnIndex()
        ro2 = e.RowIndex()

        ' Swaps the corners so that the rectangle is valid whichever way the user dragged.
        If co1 > co2 Then
            Dim temp As Integer = co2
            co2 = co1
            co1 = temp
        End If
        If ro1 > ro2 Then
            Dim temp As Integer = ro2
            ro2 = ro1
            ro1 = temp
        End If


        ' Places the box relative to the top-left cell; for example, ro1=2 and co1=3 gives Top 16
        ' and Left 71.
        gtop = 85 + 18 * ro1 - 105
        gleft = 42 + 43 * co1 - 100

        GroupBox1.Top = gtop
        GroupBox1.Left = gleft
        GroupBox1.Show()
        GroupBox1.BringToFront()

        ' Any corner in the header rows or in the ID or name columns cancels the selection; index
        ' -1 for header cells is also below 2.
        If co2 < 2 Then
            GroupBox1.Hide()
            DataGridView1.ClearSelection()
        End If

        If ro2 < 2 Then
            GroupBox1.Hide()
            DataGridView1.ClearSelection()
        End If

        If co1 < 2 Then
            GroupBox1.Hide()
            DataGridView1.ClearSelection()
        End If

        If ro1 < 2 Then
            GroupBox1.Hide()
            DataGridView1.ClearSelection()
        End If

    End Sub

    'セル内文字「×」
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Marks every cell in the stored rectangle and mirrors it into cellabsence, where grid row
        ' i becomes teacher i-1 and column j becomes slot j-1.
        For i = ro1 To ro2
            For j = co1 To co2
                DataGridView1.Rows(i).Cells(j).Value = "×"
                DataGridView1.Rows(i).Cells(j).Style.BackColor = Color.LightPink
                ' セルの内容に対応した背景色をプログラム処理
                Form1.cellabsence(j - 1, i - 1) = "×"
            Next
        Next

        GroupBox1.Hide()
        DataGridView1.ClearSelection()

    End Sub

    '休みのセルの背景色を白に
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ' Same rectangle walk as Button2, but restores "・" and the default background.
        For i = ro1 To ro2
            For j = co1 To co2
                DataGridView1.Rows(i).Cells(j).Value = "・"
                DataGridView1.Rows(i).Cells(j).Style.BackColor = Color.Empty 'デフォルトの色を復元する場合に指定
                ' セルの内容に対応した背景色をプログラム処理
                Form1.cellabsence(j - 1, i - 1) = "・"
            Next
        Next

        GroupBox1.Hide()
        DataGridView1.ClearSelection()

    End Sub

    'クリアボタン
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Clears only the grid, leaving cellabsence intact, so Button6 can bring the previous
        ' state back.
        For j = 1 To Form1.num
            For i = 1 To 35
                DataGridView1.Rows(1 + j).Cells(i + 1).Value = "・"
                DataGridView1.Rows(1 + j).Cells(i + 1).Style.BackColor = Color.Empty
            Next
        Next

    End Sub

    '保存反映ボタン
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        '一つ前の前のデータを既存ファイル削除後に一つ前のデータからコピー保存
        Dim tmppre = Path.GetFullPath(".\Data\AbsenceData\absence01.txt")
        Dim tmpprepre = Path.GetFullPath(".\Data\AbsenceData\absencebackup01.txt")
        ' Before saving, copies absence01.txt over absencebackup01.txt. The delete comes first
        ' because the two-argument File.Copy will not overwrite. This happens even if the dialog
        ' is later cancelled or another file name is chosen.
        If System.IO.File.Exists(tmpprepre) And System.IO.File.Exists(tmppre) Then
            System.IO.File.Delete(tmpprepre)
            System.IO.File.Copy(tmppre, tmpprepre)
        ElseIf System.IO.File.Exists(tmppre) And System.IO.File.Exists(tmpprepre) = False Then
            System.IO.File.Copy(tmppre, tmpprepre)
        End If

        '現在時刻
        Dim nowText As String = Now.ToString("yyyy/MM/dd HH:mm:ss")
        'StreamWriter の宣言
        Dim writer As System.IO.StreamWriter = Nothing
        Dim dirPath = Path.GetFullPath(".\Data\AbsenceData\")

        Dim saveFileDialog As SaveFileDialog = New SaveFileDialog()

        ' ファイル名を設定する
        saveFileDialog.FileName = dirPath + "absence01.txt"
        ' ファイルを開く初期のディレクトリの設定
        saveFileDialog.InitialDirectory = dirPath
        ' [ファイル名]に表示されるタイトルを設定する
        saveFileDialog.Title = "保存するファイルを選択してください"

        ' ダイアログを表示する
        If saveFileDialog.ShowDialog() = DialogResult.OK Then

        Else
            Return
        End If

        Try

            ' Overwrites the chosen file with a single line that has no line break: timestamp,
            ' teacher count, then num×35 cell values in teacher-then-slot order, each followed by
            ' a comma. For example, num=2 gives 72 values.
            writer = New System.IO.StreamWriter(saveFileDialog.FileName, False, System.Text.Encoding.GetEncoding("utf-8"))

            '一行目書き込み(現在時刻、講師数)
            writer.Write(nowText + ",")
            writer.Write(Form1.num.ToString + ",")
            '各講師の休み状態を書き込み
            For i = 2 To 1 + Form1.num
                For j = 2 To 36
                    ' A cell whose Value is Nothing is written as an empty field.
                    writer.Write(DataGridView1.Rows(i).Cells(j).Value & ",")
                Next
            Next

            '配列に休み状態取り込み
            For i = 2 To 1 + Form1.num 'Form1.num +1は行数
                For j = 2 To 36
                    ' Refreshes the shared array from the grid only after the whole file has been
                    ' written.
                    Form1.cellabsence(j - 1, i - 1) = DataGridView1.Rows(i).Cells(j).Value
                Next
            Next
            Dim msgs = MessageBox.Show("データをcellabsence配列に入れ、保存しました。" + Environment.NewLine + "Form7画面を消去しますか？", "確認", MessageBoxButtons.YesNo)
            If msgs = DialogResult.Yes Then
                Me.Close()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "保存できませんでした。")
        End Try

        ' Closes the writer after the Try block whether the write succeeded or failed.
        If writer IsNot Nothing Then
            writer.Close()
        End If

    End Sub


    '呼込ボタン
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        '休み・配列リセット
        For j = 1 To Form1.num
            ' Resets the grid and array before the dialog appears, so cancelling leaves everything
            ' blank.
            For i = 1 To 35
                Form1.cellabsence(i, j) = "・"
                DataGridView1.Rows(1 + j).Cells(i + 1).Value = "・"
                DataGridView1.Rows(1 + j).Cells(i + 1).Style.BackColor = Color.Empty
            Next
        Next

        Dim reader As System.IO.StreamReader = Nothing
        Dim dirPath = Path.GetFullPath(".\Data\AbsenceData\")

        Dim openFileDialog As OpenFileDialog = New OpenFileDialog
        ' ファイルを開く初期のディレクトリの設定
        openFileDialog.InitialDirectory = dirPath
        ' ファイル名を設定する
        openFileDialog.FileName = dirPath + "absence01.txt"
        ' [ファイル名]に表示されるタイトルを設定する
        openFileDialog.Title = "開くファイルを選択してください"

        ' ダイアログを表示する
        If openFileDialog.ShowDialog() = DialogResult.OK Then

        Else
            Return
        End If
        Try
            reader = New System.IO.StreamReader(openFileDialog.FileName, System.Text.Encoding.GetEncoding("utf-8"))
            ' Reads only the first line, which matches the single-line format written by Button4.
            Dim str() = reader.ReadLine.Split(","c)
            '一行目取得(現在時刻、講師数)
            ' Rows come from the count in the file, not Form1.num; a larger count fails on Rows(i)
            ' and leaves the rows loaded so far.
            Dim num123 = Integer.Parse(str(1))
            ' Field 0 is the timestamp and field 1 is the count, so cell values start at field 2
            ' and are read in the same order they were written.
            Dim count1 = 2
            For i = 2 To num123 + 1
                For j = 2 To 36
                    ' A file with fewer fields than its count implies raises an exception at the
                    ' first missing field; the catch then reports it and keeps the cells loaded so
                    ' far.
                    DataGridView1.Rows(i).Cells(j).Value = str(count1)
                    '配列に保存
                    Form1.cellabsence(j - 1, i - 1) = str(count1)
                    If str(count1) = "×" Then
                        DataGridView1.Rows(i).Cells(j).Style.BackColor = Color.LightPink
                    End If
                    count1 += 1
                Next
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "呼込できませんでした。")
        Finally
            ' 後処理
            If Not reader Is Nothing Then
                reader.Close()
                reader.Dispose()
            End If
        End Try

    End Sub

    'clear前データ表示
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        'clear
        For j = 1 To Form1.num
            ' Blanks the grid, then repaints it from cellabsence, so Button6 undoes Button1 or any
            ' edits not yet copied into the array.
            For i = 1 To 35
                DataGridView1.Rows(1 + j).Cells(i + 1).Value = "・"
            Next
        Next

        For j = 1 To Form1.num
            For i = 1 To 35
                DataGridView1.Rows(1 + j).Cells(i + 1).Value = Form1.cellabsence(i, j)
                If Form1.cellabsence(i, j) = "×" Then
                    DataGridView1.Rows(1 + j).Cells(i + 1).Style.BackColor = Color.LightPink
                End If
            Next
        Next

    End Sub

    'データ反映(保存せず、表示のみ)
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

        For j = 1 To Form1.num
            For i = 1 To 35
                ' Copies the grid into cellabsence without writing a file, and paints each "×"
                ' cell pink.
                Form1.cellabsence(i, j) = DataGridView1.Rows(1 + j).Cells(i + 1).Value
                If Form1.cellabsence(i, j) = "×" Then
                    DataGridView1.Rows(1 + j).Cells(i + 1).Style.BackColor = Color.LightPink
                End If
            Next
        Next
        Dim msgs = MessageBox.Show("データをcellabsence配列に入れました。" + Environment.NewLine + "Form7画面を消去しますか？", "確認", MessageBoxButtons.YesNo)
        If msgs = DialogResult.Yes Then
            Me.Close()
        End If

    End Sub

End Class
