' Counts how often each subject occurs per class for the current week, shows the counts in a
' 26-row grid, and keeps them in a 51-week table shared through Form1.cudata. The grid can instead
' show a stored week, a running total or an Excel sheet; whichever is on screen, Button1 copies
' its cells into cudata under the week in TextBox1 and writes the whole table back. Each save of a
' week first reloads the file with 累計呼び込み so the other weeks keep their stored values, then
' 年間データ保存 rotates two backup copies and writes one comma-separated line. rukeihan records that the
' grid no longer holds this week's live counts. The two week boxes persist between sessions
' through a small file read on load and written on close.
Imports System.IO
Imports System.Text
Imports VBjikanwari4.Form1
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices

Public Class Form16
    Public modej As Integer

    ''' <summary>
    ''' Builds the grid layout, then fills it with live counts. With hyouji 0 there are 23 columns:
    ''' ID, class name, subjects 1-14, the total, and subjects 15-20.
    ''' </summary>
    Public Sub 迄表示(hyouji As Integer)
        ' Only 0-6 is accepted because the layout always addresses column 16, and the grid has
        ' 22-hyouji data columns.
        If hyouji > -1 And hyouji < 7 Then
            If DataGridView1.Visible Then
                DataGridView1.Refresh()
            End If
            Dim dt As New DataTable
            'DataGridView1の幅、高さを設定する
            DataGridView1.Width = 32 * (23 - hyouji) + 1
            DataGridView1.Height = 485

            'DataGridView1の列の幅、行の高さを自動調整機能をOFFにする
            DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            '列を追加する
            dt.Columns.Add("ID")
            Dim i As Integer
            For i = 1 To 22 - hyouji
                dt.Columns.Add(i.ToString())
            Next i
            'データを入れる
            For i = 1 To 26
                ' Adds 26 rows: row 0 is a thin spacer, row 1 holds subject names and rows 2-25
                ' hold the 24 classes.
                dt.Rows.Add(i)
            Next i
            DataGridView1.GridColor = Color.Black
            'DataGridView1にデータをセットする
            DataGridView1.DataSource = dt
            '列の幅、行の高さを設定する
            DataGridView1.Columns(0).Width = 20
            DataGridView1.Rows(0).Height = 10
            DataGridView1.Rows(1).Height = 21
            For i = 1 To 22 - hyouji
                DataGridView1.Columns(i).Width = 32
            Next i
            ' The total column is wider than the 32-pixel subject columns.
            DataGridView1.Columns(16).Width = 42

            For i = 1 To 22 - hyouji
                DataGridView1.Columns(i.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next i

            For i = 2 To 25
                DataGridView1.Rows(i).Height = 18
            Next i
            '行の高さ調整
            DataGridView1.Rows(0).DividerHeight = 2
            DataGridView1.Rows(1).DividerHeight = 2
            ' Thick dividers after rows 1, 9, 17 and 25 split the 24 classes into three blocks of
            ' eight.
            DataGridView1.Rows(9).DividerHeight = 2
            DataGridView1.Rows(17).DividerHeight = 2
            DataGridView1.Rows(25).DividerHeight = 2
            '列の幅の調整
            DataGridView1.Columns(0).DividerWidth = 2
            DataGridView1.Columns(1).DividerWidth = 2
            DataGridView1.Columns(15).DividerWidth = 2
            ' Clears the dividers from column 16 onward, then the next two lines put thick borders
            ' back on the total column and the last column only.
            For i = 16 To 22 - hyouji
                DataGridView1.Columns(i).DividerWidth = 0
            Next i
            DataGridView1.Columns(16).DividerWidth = 2
            DataGridView1.Columns(22 - hyouji).DividerWidth = 2
            'DataGridView1の行ヘッダーを不可視にする
            DataGridView1.RowHeadersVisible = False
            '科目名を書く
            For i = 1 To 20 - hyouji
                ' Subjects 1-14 go to columns 2-15, and later subjects skip column 16, which is
                ' kept for the total; subject 15 lands in column 17.
                If i < 15 Then
                    DataGridView1.Rows(1).Cells(i + 1).Value = Form1.kyouka(i)
                Else
                    DataGridView1.Rows(1).Cells(i + 2).Value = Form1.kyouka(i)
                End If
            Next i
            DataGridView1.Rows(1).Cells(16).Value = "合計"

            '定時区分の書き込み
            For i = 1 To 24
                ' Class i goes into row i+1; rows whose name is "×" are left without numbers by
                ' 週集計.
                DataGridView1.Rows(i + 1).Cells(1).Value = Form1.classname(i)
            Next i


            For i = 0 To 24
                DataGridView1.Rows(i + 1).Resizable = DataGridViewTriState.False
            Next
            For i = 0 To (22 - hyouji)
                DataGridView1.Columns(i).Resizable = DataGridViewTriState.False
            Next
            'DataGridView1のヘッダーのソートモードを変更する
            For Each column As DataGridViewColumn In DataGridView1.Columns
                column.SortMode = DataGridViewColumnSortMode.NotSortable
            Next column
            DataGridView1.Columns(0).ReadOnly = True
            DataGridView1.Columns(1).ReadOnly = True
            Call 週集計(0)
        End If
    End Sub

    ''' <summary>
    ''' Counts, for each of 24 classes, how many of its 35 slots hold each subject. Subjects 1-14
    ''' are matched in Form1.cellvalue and 15-20 in Form1.cellsubject. Results go to
    ''' Form1.kyoukanum(subject, class) for every class but reach the grid only for classes not
    ''' named "×". The total sums subjects 1-14 only: a class with 3 of subject 1 and 2 of subject 2
    ''' and no others among 1-14 shows 5 in column 16, whatever subjects 15-20 hold.
    ''' </summary>
    Public Sub 週集計(hyouji As Integer)
        Dim i, j, s, r As Integer
        Dim rookei As Integer
        For r = 1 To 14
            For i = 1 To 24
                s = 0
                For j = 1 To 35
                    If Form1.cellvalue(j, i) = Form1.kyouka(r) Then
                        s = s + 1
                    End If
                Next j
                Form1.kyoukanum(r, i) = s
            Next i
        Next r
        For r = 15 To 20
            For i = 1 To 24
                s = 0
                For j = 1 To 35
                    If Form1.cellsubject(j, i) = Form1.kyouka(r) Then
                        s = s + 1
                    End If
                Next j
                Form1.kyoukanum(r, i) = s
            Next i
        Next r
        For r = 1 To 24
            If Not Form1.classname(r) = "×" Then
                For i = 1 To 14
                    DataGridView1.Rows(r + 1).Cells(i + 1).Value = Form1.kyoukanum(i, r)
                Next i
            End If
        Next r
        ' With hyouji 0, 20 > 14, so columns 17-22 receive subjects 15-20; a larger hyouji only
        ' narrows this range.
        If 20 - hyouji > 14 Then
            For r = 1 To 24
                If Not Form1.classname(r) = "×" Then
                    For i = 15 To 20 - hyouji
                        DataGridView1.Rows(r + 1).Cells(i + 2).Value = Form1.kyoukanum(i, r)
                    Next i
                End If
            Next r
        End If
        '残りの週累計の書き込み
        For r = 1 To 24
            If Not Form1.classname(r) = "×" Then
                rookei = 0
                For i = 1 To 14
                    rookei = rookei + Form1.kyoukanum(i, r)
                Next i
                ' kyoukanum index 21 holds the total, while the grid shows it in column 16.
                Form1.kyoukanum(21, r) = rookei
                DataGridView1.Rows(r + 1).Cells(16).Value = rookei
            End If
        Next r
        ' The grid now holds live counts, so Button1 needs no recount.
        rukeihan = False
    End Sub

    ''' <summary>
    ''' Reads the first line written by Form16_FormClosed. Field 0 is its timestamp and is skipped;
    ''' field 1 restores the week number and field 2 the lookup week. Setting TextBox1 runs
    ''' TextBox1_TextChanged, which updates numcheck and the button captions. A missing file or
    ''' short line is reported and leaves the boxes unchanged.
    ''' </summary>
    Sub AutoLoad()
        ' テキストファイルの内容をStreamReaderで読み込む
        Dim SR As StreamReader = Nothing
        Dim rfilename1 = System.IO.Path.GetFullPath(".\Data\LastTime\Form16LastBackup01.txt")
        Try
            'StreamReader の新しいインスタンスを生成する
            SR = New StreamReader(rfilename1, System.Text.Encoding.GetEncoding("utf-8"))
            Dim ld = SR.ReadLine.Split(","c) '1行読み込む
            Dim i As Integer = 1
            TextBox1.Text = ld(i)
            i += 1
            TextBox2.Text = ld(i)
            i += 1
        Catch ex As Exception
            MessageBox.Show(ex.Message, "呼込できませんでした。")
        Finally
            If SR Is Nothing Then
            Else
                '閉じる
                SR.Close()
                'インスタンスを破棄する
                SR.Dispose()
            End If
        End Try
    End Sub

    Private Sub Form16_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Week 1 is the default when AutoLoad cannot read the file; otherwise TextBox1_TextChanged
        ' replaces it.
        numcheck = 1
        Call AutoLoad()
        Call 迄表示(0)
        rukeihan = False
        GroupBox2.Hide()
        GroupBox3.Hide()
        GroupBox5.Hide()
        GroupBox6.Hide()
    End Sub
    ''' <summary>
    ''' Target week 0-50: the first cudata index when saving and the last week summed by Button2.
    ''' </summary>
    Dim numcheck As Integer
    ''' <summary>
    ''' True while the grid shows figures other than this week's live counts.
    ''' </summary>
    Dim rukeihan As Boolean

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' TryParse writes straight into numcheck and sets it to 0 when the text is not a number.
        If Integer.TryParse(TextBox1.Text, numcheck) Then
        Else
            MessageBox.Show("1～50の数字を入力してください。")
            Return
        End If
        ' rukeihan is True when the grid shows a cumulative total, a stored week or an imported
        ' one; recounting first means the week saved is this week's counts, not those figures.
        If rukeihan Then
            Call 週集計(0)
        End If
        Label3.Text = numcheck.ToString() & "週をcudataに組み込みます。"
        Label4.Text = ""
        GroupBox2.Show()
        Dim r As DialogResult = MessageBox.Show(TextBox1.Text & "週集計を年間データに組み込み保存します。", "週確認", MessageBoxButtons.OKCancel)
        ' Reloading the whole table before overwriting one week keeps the other weeks as stored in
        ' the file.
        If r = DialogResult.OK Then
            'Form1のcudata累計呼込
            Call 累計呼び込み()
            ' Grid cell (row i+1, column j+1) maps to cudata(week, j, i), so cudata index 15 is
            ' the total and 16-21 are subjects 15-20, unlike kyoukanum where 21 is the total.
            ' Empty or non-numeric cells store 0.
            Dim i As Integer
            Dim j As Integer
            For i = 1 To 24
                For j = 1 To 21
                    Dim intValue1 As Integer
                    Integer.TryParse(Convert.ToString(DataGridView1.Rows(i + 1).Cells(j + 1).Value), intValue1)
                    Form1.cudata(numcheck, j, i) = intValue1
                Next j
            Next i
            Call 年間データ保存()
        End If
    End Sub


    ''' <summary>
    ''' Shifts the previous files along alldata -&gt; alldatabackup -&gt; alldatabackup01 so two
    ''' earlier versions survive, then writes cudata as one comma-separated line to the chosen file.
    ''' The rotation runs before the dialog, so cancelling still shifts the backups.
    ''' </summary>
    Public Sub 年間データ保存()
        '過去の代入文
        Dim alldata1 As String = Path.GetFullPath(".\Data\RealTotal\CumulativeTotal\alldata.txt")
        Dim alldatabackup As String = Path.GetFullPath(".\Data\RealTotal\CumulativeTotal\alldatabackup.txt")
        Dim alldatabackup01 As String = Path.GetFullPath(".\Data\RealTotal\CumulativeTotal\alldatabackup01.txt")
        'ファイルのコピー
        If File.Exists(alldatabackup01) And File.Exists(alldatabackup) And File.Exists(alldata1) Then
            File.Delete(alldatabackup01)
            File.Copy(alldatabackup, alldatabackup01)
            File.Delete(alldatabackup)
            File.Copy(alldata1, alldatabackup)
        Else
            ' Covers the case without an older backup01: the current backup becomes backup01.
            If File.Exists(alldatabackup) And File.Exists(alldata1) Then
                File.Copy(alldatabackup, alldatabackup01)
                File.Delete(alldatabackup)
                File.Copy(alldata1, alldatabackup)
            Else
                ' On a first save only alldata is copied; with no alldata at all nothing is
                ' copied.
                If File.Exists(alldata1) And Not File.Exists(alldatabackup) Then
                    File.Copy(alldata1, alldatabackup)
                End If
            End If
        End If

        'テキストファイルに内容を書き込む
        Dim nowtime = Now.ToString("yyyy/MM/dd HH:mm:ss")
        Dim SW As StreamWriter = Nothing
        Dim gename As String = Path.GetFullPath(".\Data\RealTotal\CumulativeTotal\")
        Dim SF1 As New System.Windows.Forms.SaveFileDialog
        SF1.FileName = gename & "alldata.txt"
        SF1.InitialDirectory = gename
        SF1.Title = "保存するファイルを選択してください"

        If SF1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
        Else
            Return
        End If
        Try
            'StreamWriterインスタンスを生成する（UTF-8版）
            SW = New StreamWriter(SF1.FileName, False, System.Text.Encoding.GetEncoding("utf-8"))
            'テキストを書き込む
            SW.Write(nowtime & ",")
            Dim j, k, i As Integer
            ' Writes week 0-50, class 1-24, column 1-21: 51*24*21 = 25704 values, each followed by
            ' a comma. 累計呼び込み reads them back in this same order, starting at field 1.
            For j = 0 To 50
                For k = 1 To 24
                    For i = 1 To 21
                        SW.Write(Form1.cudata(j, i, k) & ",")
                    Next i
                Next k
            Next j
            '閉じる
            SW.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "保存できませんでした。")
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same rotation and dialog as 年間データ保存, but writes the marker 初期化 in field 0 and 25704
    ''' zeros. cudata in memory is left as it is.
    ''' </summary>
    Public Sub 累計保存初期化()
        '過去の代入文
        Dim alldata1 As String = Path.GetFullPath(".\Data\RealTotal\CumulativeTotal\alldata.txt")
        Dim alldatabackup As String = Path.GetFullPath(".\Data\RealTotal\CumulativeTotal\alldatabackup.txt")
        Dim alldatabackup01 As String = Path.GetFullPath(".\Data\RealTotal\CumulativeTotal\alldatabackup01.txt")
        'ファイルのコピー
        If File.Exists(alldatabackup01) And File.Exists(alldatabackup) And File.Exists(alldata1) Then
            File.Delete(alldatabackup01)
            File.Copy(alldatabackup, alldatabackup01)
            File.Delete(alldatabackup)
            File.Copy(alldata1, alldatabackup)
        Else
            If File.Exists(alldatabackup) And File.Exists(alldata1) Then
                File.Copy(alldatabackup, alldatabackup01)
                File.Delete(alldatabackup)
                File.Copy(alldata1, alldatabackup)
            Else
                If File.Exists(alldata1) And Not File.Exists(alldatabackup) Then
                    File.Copy(alldata1, alldatabackup)
                End If
            End If
        End If

        'テキストファイルに内容を書き込む
        Dim SW As StreamWriter = Nothing
        Dim gename As String = Path.GetFullPath(".\Data\RealTotal\CumulativeTotal\")
        Dim SF1 As New System.Windows.Forms.SaveFileDialog
        SF1.FileName = gename & "alldata.txt"
        SF1.InitialDirectory = gename
        SF1.Title = "保存するファイルを選択してください"

        If SF1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
        Else
            Return
        End If
        Try
            'StreamWriterインスタンスを生成する（UTF-8版）
            SW = New StreamWriter(SF1.FileName, False, System.Text.Encoding.GetEncoding("utf-8"))
            'テキストを書き込む
            SW.Write("初期化" & ",")
            Dim j, k, i As Integer
            For j = 0 To 50
                For k = 1 To 24
                    For i = 1 To 21
                        SW.Write("0,")
                    Next i
                Next k
            Next j
            '閉じる
            SW.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "保存できませんでした。")
        End Try
    End Sub
    'form1の累計呼び込みSub
    Public Sub 累計呼び込み()
        ' テキストファイルの内容をStreamReaderで読み込む
        Dim SR As StreamReader = Nothing
        ' The OpenFileDialog is never shown; it only carries the fixed path, so this always reads
        ' alldata.txt in the CumulativeTotal folder.
        Dim vname = System.IO.Path.GetFullPath(".\Data\RealTotal\CumulativeTotal\alldata.txt")
        Dim ofd As New OpenFileDialog
        '初期表示するディレクトリを設定
        ofd.InitialDirectory = vname
        ofd.FileName = vname

        Try
            'StreamReader の新しいインスタンスを生成する
            SR = New StreamReader(ofd.FileName, System.Text.Encoding.GetEncoding("utf-8"))
            Dim ld = SR.ReadLine.Split(","c) '1行読み込む
            Dim i As Integer = 1
            Dim j, k, h As Integer
            For j = 0 To 50
                For k = 1 To 24
                    For h = 1 To 21
                        ' Each field goes through CInt, so a missing or non-numeric field stops
                        ' the load with a message, leaving cudata filled only up to that field.
                        ' Week 1, class 1, column 1 is field 1 + 24*21 = 505.
                        Form1.cudata(j, h, k) = CInt(ld(i))
                        i += 1
                    Next h
                Next k
            Next j
        Catch ex As Exception
            MessageBox.Show(ex.Message, "呼込できませんでした。")
        Finally
            If SR Is Nothing Then
            Else
                'インスタンスを破棄する
                SR.Close()
                SR.Dispose()
            End If

        End Try
    End Sub
    ''' <summary>
    ''' Shows running totals: each class and column is summed over weeks 0 to numcheck inclusive, so
    ''' numcheck 3 adds weeks 0, 1, 2 and 3. All 24 rows are written, including "×" classes.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim i As Integer
        Dim j As Integer
        Dim rook As Integer
        Dim yyyy As Integer
        Call 累計呼び込み()
        ' Indexes are used from 1, matching cudata's second and third dimensions.
        Dim keikainum(21, 24) As Integer
        For j = 1 To 24
            For i = 1 To 21
                rook = 0
                For yyyy = 0 To numcheck
                    rook = rook + Form1.cudata(yyyy, i, j)
                Next yyyy
                keikainum(i, j) = rook
            Next i
        Next j

        For i = 1 To 24
            For j = 1 To 21
                DataGridView1.Rows(i + 1).Cells(j + 1).Value = keikainum(j, i)
            Next j
        Next i
        rukeihan = True
        Label3.Text = numcheck.ToString() & "週までの合計データ"
        Label4.Text = ""
        GroupBox2.Show()
    End Sub


    ''' <summary>
    ''' Puts this week's live counts back on the grid.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Call 週集計(0)
        Label3.Text = "Form1の週データ集計"
        Label4.Text = ""
        GroupBox2.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim i As Integer
        Dim j As Integer
        Dim yyyy As Integer
        Call 累計呼び込み()
        ' The TextBox2 handlers keep the text to digits and turn empty into "0", so Parse normally
        ' gets a number.
        yyyy = Integer.Parse(TextBox2.Text)
        If yyyy < 51 And yyyy > -1 Then
            For i = 1 To 24
                For j = 1 To 21
                    DataGridView1.Rows(i + 1).Cells(j + 1).Value = Form1.cudata(yyyy, j, i)
                Next j
            Next i
            rukeihan = True
            Label3.Text = TextBox2.Text & "週のcudataデータ"
            Label4.Text = ""
            GroupBox2.Show()
        Else
            MessageBox.Show("週の入力値は0～50の範囲です。")
        End If
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        GroupBox2.Hide()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim result As DialogResult = MessageBox.Show("累計保存データを初期化します。", "確認", MessageBoxButtons.YesNo)
        If result = DialogResult.Yes Then
            Call 累計保存初期化()
        End If
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        GroupBox3.Hide()
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        ' Typing 12345 shows GroupBox3 and replaces the text with 1.
        If TextBox2.Text = "12345" Then
            GroupBox3.Show()
            TextBox2.Text = "1"
        End If
        ' Setting "0" raises TextChanged once more, which then leaves the text alone.
        If TextBox2.Text = "" Then
            TextBox2.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Releases a COM reference and ignores errors, so the cleanup in Button9 can go on to the next
    ''' object.
    ''' </summary>
    Private Sub ReleaseComObject(ByVal obj As Object)
        Try
            If obj IsNot Nothing Then
                Marshal.ReleaseComObject(obj)
            End If
        Catch
        Finally
            obj = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Imports one week from sheet 1 of Opagg.xlsx into the grid and into cudata, then saves the
    ''' table.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim yyyy As Integer = Integer.Parse(TextBox3.Text)
        If yyyy > -1 And yyyy < 51 Then
            'Excelファイルをcudataに呼込む
            Dim xlApp As Excel.Application = Nothing
            Dim xlWorkbook As Excel.Workbook = Nothing
            Dim xlWorksheet As Excel.Worksheet = Nothing

            Try
                ' Excelアプリケーションの起動
                xlApp = New Excel.Application()
                xlApp.Visible = True

                ' 開くブックを指定する
                Dim excelFilePath As String = Path.GetFullPath(".\Excel\Opagg.xlsx")
                If Not File.Exists(excelFilePath) Then
                    MessageBox.Show("ファイルが見つかりません: " & excelFilePath)
                    ' Returning inside Try still runs Finally, so the Excel instance started above
                    ' is quit and released.
                    Return
                End If

                'Excelファイルを開く
                xlWorkbook = xlApp.Workbooks.Open(excelFilePath)
                xlWorksheet = CType(xlWorkbook.Sheets(1), Excel.Worksheet)
                ' Reloads first so the other weeks keep their stored values when the table is
                ' saved.
                Call 累計呼び込み()

                Dim i, j As Integer
                Dim weekno As Integer = Integer.Parse(TextBox3.Text)

                For i = 1 To 24
                    For j = 1 To 21
                        ' Offset(i, j) from B2 is row 2+i, column 2+j: class 1, column 1 is C3,
                        ' and class 24, column 21 is W26. Sheet column C matches grid column 2.
                        DataGridView1.Rows(i + 1).Cells(j + 1).Value = xlWorksheet.Range("b2").Offset(i, j).Value
                        Form1.cudata(weekno, j, i) = xlWorksheet.Range("b2").Offset(i, j).Value
                    Next j
                Next i
                ' The grid now shows the imported week, not live counts.
                rukeihan = True
                年間データ保存()

            Catch ex As Exception
                MessageBox.Show("エラー: " & ex.Message)
            Finally
                ' xlを保存せずに閉じる
                If xlWorkbook IsNot Nothing Then
                    ' Closes without saving, so the workbook on disk is untouched.
                    xlWorkbook.Close(False)
                End If

                ' Excelアプリケーションの終了
                If xlApp IsNot Nothing Then
                    xlApp.Quit()
                End If

                ' COMオブジェクトの解放
                ReleaseComObject(xlWorksheet)
                ReleaseComObject(xlWorkbook)
                ReleaseComObject(xlApp)
            End Try
        Else
            MessageBox.Show("入力範囲を0～50の値にしてください。")
        End If
    End Sub

    ''' <summary>
    ''' For each week 0-50, reports OK if any value is above 0, otherwise dashes. The inner Exit For
    ''' stops at the first positive value, and the outer check then leaves the class loop. An
    ''' all-zero week, as after initialization, shows dashes.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Call 累計呼び込み()
        GroupBox5.Show()
        RichTextBox1.Text = ""
        Dim i, j, h, countif As Integer
        For i = 0 To 50
            countif = 0
            For j = 1 To 24
                For h = 1 To 21
                    If Form1.cudata(i, h, j) > 0 Then
                        countif = 1
                        Exit For
                    End If
                Next h
                If countif > 0 Then
                    Exit For
                End If
            Next j
            If countif > 0 Then
                RichTextBox1.Text = RichTextBox1.Text & i.ToString() & "週：" & "OK" & System.Environment.NewLine
            Else
                RichTextBox1.Text = RichTextBox1.Text & i.ToString() & "週：" & "---------" & System.Environment.NewLine
            End If
        Next i

    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        GroupBox5.Hide()
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' Setting "0" re-enters this handler, which then parses 0.
        If TextBox1.Text = "" Then
            TextBox1.Text = "0"
        End If
        ' Values over 50 put the last week back, leaving numcheck and the button captions unchanged.
        If Integer.Parse(TextBox1.Text) > 50 Then
            MessageBox.Show("0～50以内の範囲を入力してください。")
            TextBox1.Text = numcheck.ToString()
            Return
        Else
            numcheck = Integer.Parse(TextBox1.Text)
            Button1.Text = TextBox1.Text & "週のデータ保存"
            Button2.Text = TextBox1.Text & "週までの累計数表示"
        End If

    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Lets only digits and Backspace through, so the Parse calls elsewhere get digit strings.
        If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox2.KeyPress
        If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
    Private Sub TextBox3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox3.KeyPress
        If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        If TextBox3.Text = "" Then
            TextBox3.Text = "0"
        End If

    End Sub

    ''' <summary>
    ''' Bounds of the last dragged cell rectangle; gtop and gleft place GroupBox6 over its top-left
    ''' cell.
    ''' </summary>
    Dim co1, ro1, co2, ro2 As Integer
    Dim gtop, gleft As Integer
    Private Sub DataGridView1_CellMouseDown(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        co1 = e.ColumnIndex '列番号取得
        ro1 = e.RowIndex '行番号取得
        ' Assumes 18-pixel rows and 32-pixel columns: row 5, column 3 gives top 90 and left 56.
        gtop = 18 * ro1
        gleft = 32 * co1 - 40
    End Sub

    Private Sub DataGridView1_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseUp
        co2 = e.ColumnIndex
        ro2 = e.RowIndex
        ' Swaps the bounds so (co1, ro1) is the top-left and (co2, ro2) the bottom-right, whatever
        ' the drag direction, and recomputes the position from the new corner.
        If co1 > co2 Then
            Dim check As Integer = co2
            co2 = co1
            co1 = check
            gleft = 32 * co1 - 40
        End If
        If ro1 > ro2 Then
            Dim check As Integer = ro2
            ro2 = ro1
            ro1 = check
            gtop = 18 * ro1
        End If
        GroupBox6.Top = gtop
        GroupBox6.Left = gleft
        GroupBox6.Show()
        ' Any corner in rows 0-1 or columns 0-1 (spacer, subject names, ID or class names) cancels
        ' the edit. Header clicks give index -1, which fails these checks too.
        If co2 < 2 Then
            GroupBox6.Hide()
            DataGridView1.ClearSelection()
        End If
        If ro2 < 2 Then
            GroupBox6.Hide()
            DataGridView1.ClearSelection()
        End If
        If co1 < 2 Then
            GroupBox6.Hide()
            DataGridView1.ClearSelection()
        End If
        If ro1 < 2 Then
            GroupBox6.Hide()
            DataGridView1.ClearSelection()
        End If
    End Sub
    'GroupBox6に入力する
    Private Sub TextBox4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox4.KeyPress
        If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles TextBox4.TextChanged
        If TextBox4.Text = "" Then
            TextBox4.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Writes TextBox4's text into every cell of the last dragged rectangle. It relies on
    ''' CellMouseUp having ordered the bounds, since a For loop with start above end runs zero
    ''' times.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim i, j As Integer
        For i = ro1 To ro2
            For j = co1 To co2
                DataGridView1.Rows(i).Cells(j).Value = TextBox4.Text
            Next j
        Next i
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' Selects rows 1-25 and columns 1-22: the subject row, the class names and all counts,
        ' skipping the spacer row and the ID column. GetClipboardContent then gives the selection
        ' as text.
        For yyyy As Integer = 1 To 25
            For xxxx As Integer = 1 To 22
                DataGridView1.Item(xxxx, yyyy).Selected = True
            Next xxxx
        Next yyyy
        Clipboard.SetDataObject(DataGridView1.GetClipboardContent)
        MessageBox.Show("全データをTextコピーしました。")
        DataGridView1.ClearSelection()
    End Sub
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        ' Crops the grid image: drawing at (-27, -30) onto a bitmap 30 narrower and 35 shorter
        ' drops the left 27 and top 30 pixels and trims 3 pixels on the right and 5 at the bottom.
        Dim bmp As New Bitmap(DataGridView1.Width, DataGridView1.Height)
        DataGridView1.DrawToBitmap(bmp, New Rectangle(0, 0, DataGridView1.Width, DataGridView1.Height))
        Dim tesbm As New Bitmap(DataGridView1.Width - 30, DataGridView1.Height - 35)
        Dim g As Graphics = Graphics.FromImage(tesbm)
        g.DrawImage(bmp, -27, -30)
        g.Dispose()
        bmp.Dispose()
        Dim result As DialogResult = MessageBox.Show("クリックボードにコピーしますか？", "", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If result = DialogResult.Yes Then
            ' The bitmap handed to the clipboard is not disposed here; only a declined one is.
            Clipboard.SetDataObject(tesbm)
            MessageBox.Show("クリックボードにコピーしました。")
        Else
            tesbm.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Writes a timestamp, the week number and the lookup week as one comma-separated line.
    ''' AutoLoad starts reading at field 1, so field 0 must be present.
    ''' </summary>
    Private Sub Form16_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' テキストファイルに内容を書き込む
        Dim nowtime = Now.ToString("yyyy/MM/dd HH:mm:ss")
        Dim SW As StreamWriter = Nothing
        Dim gename1 As String = Path.GetFullPath(".\Data\LastTime\Form16LastBackup01.txt")
        Try
            'StreamWriterインスタンスを生成する（UTF-8版）
            SW = New StreamWriter(gename1, False, System.Text.Encoding.GetEncoding("utf-8"))
            'テキストを書き込む
            SW.Write(nowtime & ",")  '必ず書き込むこと
            SW.Write(TextBox1.Text & ",")
            SW.Write(TextBox2.Text & ",")

            '閉じる
            SW.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "保存できませんでした。")
        End Try
    End Sub

    ''' <summary>
    ''' MouseMove fires on the form's own surface, so moving off the grid hides the edit box and
    ''' clears the selection.
    ''' </summary>
    Private Sub Form16_MouseMove(sender As Object, e As MouseEventArgs) Handles MyBase.MouseMove
        GroupBox6.Hide()
        DataGridView1.ClearSelection()
    End Sub
End Class
