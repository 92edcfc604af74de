' Main timetable window: a grid whose rows 2-25 hold 24 classes (three grades of eight) and whose
' columns 2-36 hold 35 periods (five days of seven), with class names in column 1. On load it
' shows Form3 to Form6, builds the grid from a DataTable, copies class and teacher names from
' Form3 and creates the data folders. Mouse down and up on cells record a rectangular selection
' and place GroupBox1 over it. InputSurvey reads the grid into cellsubject and cellvalue, and the
' public arrays, indexed by (period, class) or (period, teacher), carry state between routines.
' 重複確認Form1 and 再計算処理 chain FirstProcess, TeacherPiecesHours, Hyouji and the yellow duplicate
' marking in a fixed order.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button14 As Button
    Friend WithEvents Button15 As Button
    Friend WithEvents Button16 As Button
    Friend WithEvents Button17 As Button
    Friend WithEvents Button18 As Button
    Friend WithEvents Button19 As Button
    Friend WithEvents Button20 As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents Button21 As Button
    Friend WithEvents Button22 As Button
    Friend WithEvents Button23 As Button
    Friend WithEvents Button25 As Button
    Friend WithEvents Button27 As Button
    Friend WithEvents Button29 As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Button31 As Button
    Friend WithEvents Button24 As Button
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents Button26 As Button
    Friend WithEvents Button28 As Button
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents Button30 As Button
    Friend WithEvents Button32 As Button
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents Button33 As Button
    Friend WithEvents Button34 As Button
    Friend WithEvents Button35 As Button
    Friend WithEvents Button36 As Button

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Rows of the grid: one "ID" column and columns named "1" to "36", so grid column c+1 holds
    ''' period c of the arrays.
    ''' </summary>
    Private dataTable = New DataTable

    ''' <summary>
    ''' Arrays sized (36, 25) are read as (period 1-35, class 1-24); grid cell Rows(r+1).Cells(c+1)
    ''' maps to index (c, r).
    ''' </summary>
    Public cellcolor(36, 25) As Integer
    Public cellsubject(36, 25) As String
    Public cellvalue(36, 25) As String
    Public cellabsence(36, 58) As String
    Public cellteacher(36, 58) As String
    Public cellteach1(36, 25) As String
    Public cellteach2(36, 25) As String
    Public cellplace(36, 25) As String

    ''' <summary>
    ''' Teachers are numbered from 1, laid out by Form3反映 as one consecutive block per Form3 group,
    ''' then "×" fillers.
    ''' </summary>
    Public teachername(58) As String
    ''' <summary>
    ''' Index 1-24 is (grade-1)*8 + class in grade; "×" marks an unused class slot.
    ''' </summary>
    Public classname(24) As String
    Public teacherhours(58) As Integer
    Public teacherhoursnum(58) As Integer

    ''' <summary>
    ''' Second index is the teacher number n used with teachername; a count above 1 means a clash in
    ''' that period.
    ''' </summary>
    Public cellteacherpieses(36, 58) As Integer
    Public cellteacherpiesescolor(36, 58) As Integer

    Public cellteachersubject(36, 58) As String

    Public cellabsencenum(58) As Integer
    Public bcontd(6) As String
    Public kyouka(20) As String

    ''' <summary>
    ''' Indexed (class in grade 1-8, subject slot 1-28, field); InputSurvey compares field 1 with
    ''' the cell text.
    ''' </summary>
    Public grade1(8, 28, 4) As String
    Public grade2(8, 28, 4) As String
    Public grade3(8, 28, 4) As String

    Public num As Integer
    Public num1 As Integer
    Public num2 As Integer
    Public num3 As Integer

    ''' <summary>
    ''' Counts of classes whose name is not "×": per grade in cnum1-cnum3, total in cnum.
    ''' </summary>
    Public cnum As Integer
    Public cnum1 As Integer
    Public cnum2 As Integer
    Public cnum3 As Integer

    ''' <summary>
    ''' Pairs 1-12: a subject equal to subjectorigin(k) is stored in cellvalue as subjectchange(k).
    ''' </summary>
    Public subjectorigin(12) As String
    Public subjectchange(12) As String
    Public kyoukanum(21, 24) As Integer
    Public chjk As Integer
    Public chjkk As Integer
    Public checkjikan(10) As String

    Public phtd As Single
    Public phsd As Single

    ''' <summary>
    ''' Selection corners from mouse down and up; after MouseUp, co1 &lt;= co2 and ro1 &lt;= ro2.
    ''' </summary>
    Public co1 As Integer
    Public ro1 As Integer
    Public co2 As Integer
    Public ro2 As Integer
    Public atai1 As Integer
    Public atai2 As Integer
    Public atai3 As Integer
    Public atai4 As Integer
    Public atai5 As Integer
    Public atai6 As Integer
    Public mode As Integer
    Public modej As Integer

    Public linecolor As Integer
    Public linecolor2 As Integer
    Public fosi As Integer
    Public imageedit As String

    Private cellkosu As Integer
    Private gtop As Integer
    Private gleft As Integer
    Private yobiok As Boolean
    Private form4check As Boolean
    Private form5check As Boolean
    Private form6check As Boolean
    Private misscheck As Boolean
    Private misscheck1 As Boolean
    Dim temp1(36, 25) As String    'MouseUp・・・一時記憶用②
    Dim temp2(36, 25) As Integer    'MouseUp・・・一時記憶用②
    Dim tempok As Boolean

    Public cudata(50, 21, 24) As Integer  '学年,曜日,時間  教師一覧用（ID）
    Public yearnum(16, 3) As Integer


    Public yobiokf4 As Boolean
    Public yobiokf5 As Boolean
    Public yobiokf6 As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        atai1 = 1
        atai2 = 1
        atai3 = 0
        atai4 = 10
        ' Year and month start at the current date.
        atai5 = Now.Year
        atai6 = Now.Month
        fosi = 1
        mode = 1
        modej = 0
        yobiokf4 = False
        yobiokf5 = False
        yobiokf6 = False
        misscheck = False
        tempok = False
        ' Buttons 27 and 36 stay hidden until 自動4 has run.
        Button26.Hide()
        Button27.Hide()
        Button36.Hide()
        Form3.StartPosition = FormStartPosition.CenterScreen '表示する位置をコード上で指定 
        ' The other forms are shown first so that their yobiok flags can be read below.
        Form3.Show()
        Form4.Show()
        Form5.Show()
        Form6.Show()
        Form3.TopMost = True

        ' A form with yobiok set is minimized; otherwise it is restored and raised, and the
        ' TopMost flags are cleared again afterwards so none stays above this window.
        If Form3.yobiok Then
            Form3.WindowState = FormWindowState.Minimized
        Else
            Form3.WindowState = FormWindowState.Normal
            Form3.TopMost = True
        End If
        If Form4.yobiok Then
            Form4.WindowState = FormWindowState.Minimized
        Else
            Form4.WindowState = FormWindowState.Normal
            Form4.TopMost = True
        End If

        If Form5.yobiok Then
            Form5.WindowState = FormWindowState.Minimized
        Else
            Form5.WindowState = FormWindowState.Normal
            Form5.TopMost = True
        End If
        If Form6.yobiok Then
            Form6.WindowState = FormWindowState.Minimized
        Else
            Form6.WindowState = FormWindowState.Normal
            Form6.TopMost = True
        End If


        ' The box turns light blue only when Form4, Form5 and Form6 all report yobiok.
        If Form4.yobiok And Form5.yobiok And Form6.yobiok Then
            GroupBox2.BackColor = Color.LightBlue
        End If

        Form4.TopMost = False
        Form5.TopMost = False
        Form6.TopMost = False
        Form3.TopMost = False

        ' Hidden until MouseUp shows it over a valid selection.
        GroupBox1.Hide()

        'ピポットテーブル作成
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None

        dataTable.Columns.Add("ID")
        'columns
        For t As Integer = 1 To 36
            dataTable.Columns.Add(t.ToString)
        Next
        'rows
        For r As Integer = 1 To 26
            ' Row with ID r lands at grid index r-1, so 26 rows give indexes 0-25.
            dataTable.Rows.Add(r)
        Next
        DataGridView1.DataSource = dataTable

        '列幅設定
        DataGridView1.Columns(0).Width = 20
        DataGridView1.Rows(0).Height = 15
        For c As Integer = 1 To 36
            DataGridView1.Columns(c).Width = 42
        Next
        For r As Integer = 1 To 26
            DataGridView1.Rows(r).Height = 18
        Next

        ' Step 7 hits columns 1, 8, 15, 22, 29 and 36: the name column and the last period of each
        ' day get a thick divider.
        For c As Integer = 1 To 36 Step 7
            DataGridView1.Columns(c).DividerWidth = 2
        Next
        ' Thick dividers close the header rows and each grade's eight rows (2-9, 10-17, 18-25).
        DataGridView1.Rows(1).DividerHeight = 2
        DataGridView1.Rows(9).DividerHeight = 2
        DataGridView1.Rows(17).DividerHeight = 2
        DataGridView1.Rows(25).DividerHeight = 2

        DataGridView1.RowHeadersVisible = False

        ' DataGridView とタイトルの書き込み
        Dim ss() As String = {"1", "2", "3", "4", "5", "6", "7"}
        For i2 As Integer = 0 To 6
            For j2 As Integer = 0 To 4
                ' Example: i2 = 0, j2 = 1 gives column 9, period "1" of the second day.
                DataGridView1.Rows(1).Cells(i2 + 2 + j2 * 7).Value = ss(i2)
            Next j2
        Next i2

        ' Each day name sits in its fourth column, the middle of its seven.
        DataGridView1.Rows(0).Cells(5).Value = "月"
        DataGridView1.Rows(0).Cells(12).Value = "火"
        DataGridView1.Rows(0).Cells(19).Value = "水"
        DataGridView1.Rows(0).Cells(26).Value = "木"
        DataGridView1.Rows(0).Cells(33).Value = "金"

        For i = 1 To 36 '中央化
            ' Columns are looked up by the names "1" to "36" given to the DataTable columns.
            DataGridView1.Columns(i.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

        For i = 0 To 36
            DataGridView1.Columns(i).Resizable = DataGridViewTriState.False
        Next

        For i = 0 To 26
            DataGridView1.Rows(i).Resizable = DataGridViewTriState.False
        Next

        For Each c As DataGridViewColumn In DataGridView1.Columns 'ソート不可
            c.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        For i = 2 To 36
            For j = 2 To 25
                DataGridView1.Rows(j).Cells(i).Style.ForeColor = Color.Black
                ' Array index is grid index minus one, so grid cell (row 2, column 2) resets
                ' cellcolor(1, 1).
                cellcolor(i - 1, j - 1) = 0
            Next
        Next

        DataGridView1.Columns(0).ReadOnly = True
        DataGridView1.Columns(1).ReadOnly = True

        'Form3の書込み
        Form3反映()
        If Form3.yobiok Then
            Form3.TopMost = False
        Else
            Form3.TopMost = True
            Form3.WindowState = FormWindowState.Normal
            Form3.TopMost = False
        End If
        ファイルformcheck()
    End Sub

    ''' <summary>
    ''' Form3 の学級名・教員名とその数を取り込む。Form1_Load と Form3 の反映実行が呼ぶ。
    ''' cnum1-cnum3 は学年ごとの × でない学級の数。
    ''' </summary>
    Public Sub Form3反映()
        cnum1 = 0
        cnum2 = 0
        cnum3 = 0
        For g = 1 To 8
            ' Grade 1 comes from TextBox101-108, grade 2 from 109-116 and grade 3 from 117-124;
            ' classname runs 1-24 without gaps.
            DataGridView1.Rows(g + 1).Cells(1).Value = Form3.Controls("TextBox" & (100 + g).ToString).Text
            classname(g) = Form3.Controls("TextBox" & (100 + g).ToString).Text
            If classname(g) <> "×" Then cnum1 += 1
        Next

        For g = 1 To 8
            DataGridView1.Rows(g + 9).Cells(1).Value = Form3.Controls("TextBox" & (108 + g).ToString).Text
            classname(g + 8) = Form3.Controls("TextBox" & (108 + g).ToString).Text
            If classname(g + 8) <> "×" Then cnum2 += 1
        Next

        For g = 1 To 8
            DataGridView1.Rows(g + 17).Cells(1).Value = Form3.Controls("TextBox" & (116 + g).ToString).Text
            classname(g + 16) = Form3.Controls("TextBox" & (116 + g).ToString).Text
            If classname(g + 16) <> "×" Then cnum3 += 1
        Next
        cnum = cnum1 + cnum2 + cnum3

        ' Form3.教員数 must run before its num counts are copied.
        Form3.教員数()
        num = Form3.num
        num1 = Form3.num1
        num2 = Form3.num2
        num3 = Form3.num3
        For i = 1 To Form3.num1  ' 国語教師
            ' Group blocks are packed one after another: with num1 = 5, TextBox63 becomes
            ' teachername(6).
            teachername(i) = Form3.Controls("TextBox" & (43 + i).ToString).Text
        Next

        For i = 1 To Form3.num2 ' 数学教師
            teachername(i + Form3.num1) = Form3.Controls("TextBox" & (62 + i).ToString).Text
        Next

        For i = 1 To Form3.num3
            teachername(i + Form3.num1 + Form3.num2) = Form3.Controls("TextBox" & (81 + i).ToString).Text
        Next

        ' Slots after the three groups up to num+1 get "×"; when the groups already fill num, only
        ' slot num+1 is set.
        For n = Form3.num1 + Form3.num2 + Form3.num3 + 1 To Form3.num + 1
            teachername(n) = "×"
        Next
    End Sub

    Private Sub DataGridView1_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown

        co1 = e.ColumnIndex
        ro1 = e.RowIndex

        ' Box position from the cell index, 18 px per row and 43 px per column: ro1 = 5 gives
        ' 138+90-150 = 78.
        gtop = 138 + 18 * ro1 - 150
        gleft = 42 + 43 * co1 - 125
    End Sub

    Private Sub DataGridView1_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseUp
        co2 = e.ColumnIndex
        ro2 = e.RowIndex


        ' Swapping keeps the box anchored at the top-left corner whichever way the drag went.
        If co1 > co2 Then
            Dim coj As Integer = co2
            co2 = co1
            co1 = coj
            gleft = 42 + 43 * co1 - 125
        End If

        If ro1 > ro2 Then
            Dim roj As Integer = ro2
            ro2 = ro1
            ro1 = roj
            gtop = 138 + 18 * ro1 - 150
        End If

        cellkosu = DataGridView1.GetCellCount(DataGridViewElementStates.Selected)
        GroupBox1.Top = gtop
        GroupBox1.Left = gleft
        GroupBox1.Show()
        GroupBox1.BringToFront()

        ' Any corner in the header rows 0-1 or the ID and name columns 0-1 cancels the selection
        ' after the box was shown.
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

    ''' <summary>
    ''' 保存・呼込に使うフォルダが無ければ作る。
    ''' </summary>
    Private Sub ファイルformcheck()
        ' Relative paths resolve against the current directory; CreateDirectory also builds
        ' missing parent folders such as RealTotal.
        For Each f In {".\Data\Backup", ".\Data\AutoBackup", ".\Data\ExcelCVSdata", ".\Data\AbsenceData", ".\Data\LastTime", ".\Data\RealTotal\CumulativeTotal", ".\Data\PrintImageData", ".\Excel"}
            If Not System.IO.Directory.Exists(f) Then System.IO.Directory.CreateDirectory(f)
        Next
    End Sub

    ''' <summary>
    ''' 一覧表の入力。グリッド（2-25行・2-36列）の教科を cellsubject に読み、cellvalue を作る。入力ミス
    ''' 調査として、空でも×でもなく学級の教科（grade1-3）に無い教科のセルに色を付け、見つけたかを
    ''' misscheck に残す。
    ''' </summary>
    Public Sub InputSurvey()
        ' (r-1)\8 picks the grade array and (r-1) Mod 8 + 1 the class: r = 10 reads grade2 class
        ' 2.
        Dim grades = {grade1, grade2, grade3}
        misscheck = False
        For r = 1 To 24
            For c = 1 To 35
                cellsubject(c, r) = DataGridView1.Rows(r + 1).Cells(c + 1).Value.ToString
                ' Only non-empty text that isn't "×" can be a mistake, and a match with any of the
                ' 28 subject names clears it.
                Dim miss As Boolean = cellsubject(c, r) <> "" And cellsubject(c, r) <> "×"
                For t = 1 To 28
                    If cellsubject(c, r) = grades((r - 1) \ 8)((r - 1) Mod 8 + 1, t, 1) Then miss = False
                Next
                If miss Then
                    DataGridView1.Rows(r + 1).Cells(c + 1).Style.BackColor = Color.Orange
                    misscheck = True
                ElseIf DataGridView1.Rows(r + 1).Cells(c + 1).Style.BackColor = Color.Orange Then
                    DataGridView1.Rows(r + 1).Cells(c + 1).Style.BackColor = Color.Empty
                End If
            Next
        Next
        同教科処理()
    End Sub

    ''' <summary>
    ''' 同教科処理。重複の判定に使う cellvalue は cellsubject で、subjectorigin(k) の教科だけは
    ''' subjectchange(k) とする（数T は 数）。
    ''' </summary>
    Private Sub 同教科処理()
        For r = 1 To 24
            For c = 1 To 35
                ' Each k overwrites, so if a subject appears twice in subjectorigin the last pair
                ' wins.
                cellvalue(c, r) = cellsubject(c, r)
                For k = 1 To 12
                    If cellsubject(c, r) = subjectorigin(k) Then cellvalue(c, r) = subjectchange(k)
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' 入力ミスが無ければ misscheck1 を True にする。あれば知らせ、False のままにする。
    ''' </summary>
    Private Sub 入力処理()
        ' Relies on misscheck from the latest InputSurvey.
        misscheck1 = Not misscheck
        If misscheck Then
            MessageBox.Show("入力ミスがあります。色の付いたセルを確認してください。", "入力ミス")
        End If
    End Sub

    Private Sub 重複確認Form1()
        ' Yellow clash marks are painted after Hyouji, then InputSurvey paints orange over
        ' mistyped cells and rereads cellsubject and cellvalue from the grid.
        FirstProcess()
        TeacherPiecesHours()
        Hyouji()
        重複教師教科処理()
        InputSurvey()   'Hyouji が消した入力ミスの色を付け直す
    End Sub

    ''' <summary>
    ''' cellteachersubject(時限, 教師) に、その時限にその教師が担当する学級と教科（"1-1数"）を並べる。
    ''' </summary>
    Public Sub TeacherSubject()
        ' The string is cleared first so repeated runs don't accumulate; a teacher counts in
        ' either cellteach1 or cellteach2, and classes are appended in order 1-24, e.g.
        ' "1-1数1-2数".
        For n = 1 To num
            For t = 1 To 35
                cellteachersubject(t, n) = ""
                For d = 1 To 24
                    If cellteach1(t, d) = teachername(n) Or cellteach2(t, d) = teachername(n) Then
                        cellteachersubject(t, n) = cellteachersubject(t, n) & classname(d) & cellsubject(t, d)
                    End If
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' 自動。教師の重複を直す二つの処理を kaisu 回くり返し、表示し、保存する。
    ''' </summary>
    Private Sub 自動4(kaisu As Integer)
        ' With kaisu 0 or less the loop is skipped, but the grid is still shown and saved.
        For i = 1 To kaisu
            教師重複処理()
            教師重複逆処理()
        Next
        Hyouji()
        自動保存()
        Button27.Show()
        Button36.Show()
    End Sub

    ''' <summary>
    ''' 同じ時限に二つ以上の授業を持つ教師のセルを黄色にする。
    ''' </summary>
    Private Sub 重複教師教科処理()
        For n = 1 To num
            For t = 1 To 35
                ' Depends on counts from TeacherPiecesHours, so it must run after it; every class
                ' cell of that teacher in that period turns yellow.
                If cellteacherpieses(t, n) > 1 Then
                    For d = 1 To 24
                        If cellteach1(t, d) = teachername(n) Or cellteach2(t, d) = teachername(n) Then
                            DataGridView1.Rows(d + 1).Cells(t + 1).Style.BackColor = Color.Yellow
                        End If
                    Next
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' 呼込んだ教科から教室・教師・時数を作り直し、重複を表示する。
    ''' </summary>
    Private Sub 再計算処理()
        ' Unlike 重複確認Form1 this does not call InputSurvey, so cellsubject is not reread from the
        ' grid; cellvalue is rebuilt before the teacher tables, and clash marking comes after
        ' Hyouji.
        FirstProcess()
        同教科処理()
        TeacherSubject()
        TeacherPiecesHours()
        TeacherHoursProcess()
        Hyouji()
        重複教師教科処理()
    End Sub

End Class
