''' <summary>
''' Shows each teacher's per-slot piece counts from Form1 with per-teacher totals, and opens Form3
''' if it is not visible. Load repeats Form8's layout with 30-pixel slot columns, then adds columns
''' 37 to 39 for the absence count, the piece total and Form1.teacherhoursnum. While filling rows it
''' writes each absence count back into Form1.cellabsencenum, so loading this form also updates that
''' shared array. Row 0 of column 38 gets the largest count of non-"×" entries in any of the first
''' 24 rows of Form1.cellsubject.
''' </summary>
Public Class Form9

    Dim dataTable = New DataTable()
    Private Sub Form9_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Form3.Visible = False Then
            Form3.Show()
        End If

        ' Same sizing as Form8 but with 115 pixels below the grid; num = 10 gives a 255-pixel grid
        ' in a 370-pixel form.
        Me.Height = 75 + Form1.num * 18 + 115
        Me.TopMost = True
        DataGridView1.Height = 75 + Form1.num * 18
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None

        '列(Column)を追加
        dataTable.Columns.Add("ID")
        ' Columns 2 to 36 are the 35 slots as in Form8; columns 37, 38 and 39 hold the absence
        ' count, the piece total and the hours value.
        For i = 1 To 39 '39列
            dataTable.Columns.Add(i.ToString())
        Next

        '行(Row)を追加
        For i = 1 To Form1.num + 2
            dataTable.Rows.Add(i)
        Next

        'データグリッドビューにマージ
        DataGridView1.DataSource = dataTable

        '見栄え調整
        DataGridView1.Columns(0).Width = 20
        DataGridView1.Rows(0).Height = 15
        DataGridView1.Columns(1).Width = 45
        DataGridView1.Columns(37).Width = 45
        DataGridView1.Columns(38).Width = 45
        DataGridView1.Columns(39).Width = 45
        For i = 2 To 36
            DataGridView1.Columns(i).Width = 30
        Next

        For i = 1 To Form1.num + 2
            DataGridView1.Rows(i).Height = 18
        Next

        For i = 1 To 36 Step 7
            DataGridView1.Columns(i).DividerWidth = 2
        Next

        DataGridView1.Rows(1).DividerHeight = 2
        DataGridView1.Rows(Form1.num1 + 1).DividerHeight = 2
        DataGridView1.Rows(Form1.num1 + Form1.num2 + 1).DividerHeight = 2
        DataGridView1.Rows(Form1.num1 + Form1.num2 + Form1.num3 + 1).DividerHeight = 2

        DataGridView1.RowHeadersVisible = False

        '上の1行
        Dim valueslist = {"1", "2", "3", "4", "5", "6", "7"}

        For b = 0 To 6
            For c As Integer = 0 To 4
                DataGridView1.Rows(1).Cells(b + 2 + (c * 7)).Value = valueslist(b)
            Next
        Next

        DataGridView1.Rows(0).Cells(5).Value = “月"
        DataGridView1.Rows(0).Cells(12).Value = “火"
        DataGridView1.Rows(0).Cells(19).Value = “水"
        DataGridView1.Rows(0).Cells(26).Value = “木"
        DataGridView1.Rows(0).Cells(33).Value = “金"

        ' Summary headers are split across rows 0 and 1; row 0 of column 38 is left for the
        ' maximum computed at the end of Load.
        DataGridView1.Rows(1).Cells(37).Value = “休み計"
        DataGridView1.Rows(1).Cells(38).Value = “時数計"
        DataGridView1.Rows(1).Cells(39).Value = “順"
        DataGridView1.Rows(0).Cells(37).Value = “最大"
        DataGridView1.Rows(0).Cells(39).Value = “時数"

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

        For c = 1 To Form1.num
            DataGridView1.Rows(1 + c).Cells(1).Value = Form1.teachername(c)
        Next

        Dim pieseall As Integer
        Dim absencenum As Integer

        For d = 1 To Form1.num
            ' Both totals restart for each teacher; pieseall sums the 35 slot counts, e.g. 1 in 20
            ' slots and 2 in 3 slots give 26.
            pieseall = 0
            absencenum = 0
            For k As Integer = 1 To 35
                DataGridView1.Rows(d + 1).Cells(k + 1).Value = Form1.cellteacherpieses(k, d)
                pieseall = pieseall + Form1.cellteacherpieses(k, d)
                ' Pink marks slots whose colour code is 3; a "×" absence checked next overrides it
                ' with red and adds to the teacher's absence count.
                If Form1.cellteacherpiesescolor(k, d) = 3 Then
                    DataGridView1.Rows(d + 1).Cells(k + 1).Style.BackColor = Color.LightPink
                End If
                If Form1.cellabsence(k, d) = "×" Then
                    DataGridView1.Rows(d + 1).Cells(k + 1).Style.BackColor = Color.Red
                    absencenum = absencenum + 1
                End If
            Next
            DataGridView1.Rows(d + 1).Cells(38).Value = pieseall
            DataGridView1.Rows(d + 1).Cells(39).Value = Form1.teacherhoursnum(d)
            DataGridView1.Rows(d + 1).Cells(37).Value = absencenum
            ' The count goes into shared Form1 state as well as the grid.
            Form1.cellabsencenum(d) = absencenum
        Next

        Dim pieseperdaymax As Integer = 0
        ' For each of rows 1 to 24 of Form1.cellsubject, counts the 35 slots not marked "×" and
        ' keeps the largest; e.g. a row with 5 marks yields 30.
        For r As Integer = 1 To 24
            Dim pieseperday As Integer = 0
            For c = 1 To 35
                If Form1.cellsubject(c, r) <> "×" Then pieseperday = pieseperday + 1
            Next
            If pieseperday > pieseperdaymax Then pieseperdaymax = pieseperday
        Next

        DataGridView1.Rows(0).Cells(38).Value = pieseperdaymax
        For c = 37 To 39
            DataGridView1.Rows(0).Cells(c).Style.BackColor = Color.LightYellow
        Next

        Me.TopMost = False
    End Sub


End Class
