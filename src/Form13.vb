''' <summary>
''' Builds a fixed weekly timetable grid from arrays held on Form1. The rows are 24 classes and the
''' columns are 35 slots, five days of seven periods. The load handler first shapes and labels the
''' grid, then calls Form1's setup routines and writes each slot's subject. It then paints
''' highlights in a set order, so later passes overwrite earlier colours. Backgrounds are cleared,
''' shared teachers are marked yellow, same-day repeats cyan, and teachers with more than one piece
''' in a slot yellow again.
''' </summary>
Public Class Form13

    ''' <summary>
    ''' Typed as Object, so every member call on it is late-bound and resolved at run time.
    ''' </summary>
    Private dataTable As Object = New DataTable

    Private Sub Form13_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Auto-sizing is off so the fixed widths and heights set below are not recalculated.
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None

        dataTable.Columns.Add("ID")
        For i As Integer = 1 To 36
            dataTable.Columns.Add(i.ToString())
        Next

        ' Rows 0 and 1 become the day and period header rows, and rows 2 to 25 hold classes 1 to
        ' 24.
        For j As Integer = 1 To 26
            dataTable.Rows.Add(j)
        Next

        DataGridView1.DataSource = dataTable

        DataGridView1.Columns(0).Width = 20
        DataGridView1.Rows(0).Height = 15
        For k As Integer = 1 To 36
            DataGridView1.Columns(k).Width = 42
        Next
        For k1 As Integer = 1 To 26
            DataGridView1.Rows(k1).Height = 18
        Next
        ' Thicker dividers after columns 1, 8, 15, 22, 29 and 36 set off the class-name column and
        ' each day's seven periods.
        For j1 As Integer = 1 To 36 Step 7
            DataGridView1.Columns(j1).DividerWidth = 2
        Next
        ' Row dividers fall under the period header and after classes 8, 16 and 24.
        DataGridView1.Rows(1).DividerHeight = 2
        DataGridView1.Rows(9).DividerHeight = 2
        DataGridView1.Rows(17).DividerHeight = 2
        DataGridView1.Rows(25).DividerHeight = 2
        DataGridView1.RowHeadersVisible = False

        '曜日入力
        Dim timesymbol() As String = New String() {"1", "2", "3", "4", "5", "6", "7"}

        For p As Integer = 0 To 6
            For q As Integer = 0 To 4
                ' Period numbers 1 to 7 repeat for each of the five days; for example, day 2,
                ' period 3 goes in column 2 + 2 + 7 = 11.
                DataGridView1.Rows(1).Cells(p + 2 + q * 7).Value = timesymbol(p)
            Next
        Next

        ' Each day name sits at column 5 + 7q, above the fourth of that day's seven periods.
        DataGridView1.Rows(0).Cells(5).Value = "月"
        DataGridView1.Rows(0).Cells(12).Value = "火"
        DataGridView1.Rows(0).Cells(19).Value = "水"
        DataGridView1.Rows(0).Cells(26).Value = "木"
        DataGridView1.Rows(0).Cells(33).Value = "金"

        Dim n1, n2, n3 As Integer
        ' Class names come from Form1 in three blocks of eight, matching the row dividers.
        For n1 = 1 To 8
            DataGridView1.Rows(n1 + 1).Cells(1).Value = Form1.classname(n1)
        Next
        For n2 = 1 To 8
            DataGridView1.Rows(n2 + 9).Cells(1).Value = Form1.classname(n2 + 8)
        Next
        For n3 = 1 To 8
            DataGridView1.Rows(n3 + 17).Cells(1).Value = Form1.classname(n3 + 16)
        Next

        For i5 = 1 To 36

            DataGridView1.Columns(i5.ToString()).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        For i6 = 0 To 36

            DataGridView1.Columns(i6).Resizable = DataGridViewTriState.False
        Next
        For i7 = 0 To 26

            DataGridView1.Rows(i7).Resizable = DataGridViewTriState.False
        Next

        ' Turning off header sorting keeps rows in the fixed class order that the row indexes
        ' below rely on.
        For Each col As DataGridViewColumn In DataGridView1.Columns
            col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        ' These cells are written again below with cellsubject once Form1's routines have run.
        For j As Integer = 1 To 24
            For i1 As Integer = 1 To 35
                DataGridView1.Rows(j + 1).Cells(i1 + 1).Value = Form1.cellteach2(i1, j)

            Next
        Next

        DataGridView1.Columns(0).ReadOnly = True
        DataGridView1.Columns(1).ReadOnly = True

        TopMost = False

        ' These Form1 routines run before cellsubject, cellcolor and the teacher arrays are read
        ' below.
        Form1.InputSurvey()
        Form1.FirstProcess()
        Form1.TeacherSubject()
        Form1.TeacherPiecesHours()


        For i8 = 1 To 24
            For i2 = 1 To 35
                ' Slot i2, class i8 is shown at row i8 + 1, column i2 + 1.
                DataGridView1.Rows(i8 + 1).Cells(i2 + 1).Value = Form1.cellsubject(i2, i8)
                ' Colour code 3 gives red text, and it also exempts the cell from the
                ' shared-teacher highlight below.
                If Form1.cellcolor(i2, i8) = 3 Then DataGridView1.Rows(i8 + 1).Cells(i2 + 1).Style.ForeColor = Color.Red Else DataGridView1.Rows(i8 + 1).Cells(i2 + 1).Style.ForeColor = Color.Black
            Next
        Next

        ' Backgrounds are reset so the highlight passes start from the default colour.
        For am1 = 1 To 24
            For am2 = 1 To 35
                DataGridView1.Rows(am1 + 1).Cells(am2 + 1).Style.BackColor = Color.Empty

            Next
        Next

        ' For each slot and each pair of classes with ki1 < ki3, both cells turn yellow when class
        ' ki1's first teacher matches either teacher of class ki3, unless ki1's cell has colour
        ' code 3.
        For ki1 = 1 To 24
            For ki2 = 1 To 35
                For ki3 = ki1 + 1 To 24
                    If Form1.cellteach1(ki2, ki1) = Form1.cellteach1(ki2, ki3) Or Form1.cellteach1(ki2, ki1) = Form1.cellteach2(ki2, ki3) Then
                        If Not (Form1.cellcolor(ki2, ki1) = 3) Then

                            DataGridView1.Rows(ki1 + 1).Cells(ki2 + 1).Style.BackColor = Color.Yellow
                            DataGridView1.Rows(ki3 + 1).Cells(ki2 + 1).Style.BackColor = Color.Yellow
                        End If
                    End If
                Next
            Next
        Next

        'まとめて表示  

        For n7 = 1 To 5
            ' Within one day, for example day 2 covering slots 8 to 14, any two distinct slots of
            ' one class holding the same value turn cyan, except "×" and the six bcontd values.
            ' This overrides yellow set above.
            For n6 = 1 To 24
                For n8 = (n7 - 1) * 7 + 1 To (n7 - 1) * 7 + 6
                    For n9 = (n7 - 1) * 7 + 2 To (n7 - 1) * 7 + 7
                        If Form1.cellvalue(n8, n6) = Form1.cellvalue(n9, n6) And Not (n8 = n9) And Not (Form1.cellvalue(n8, n6) = "×") Then
                            If Not (Form1.cellvalue(n8, n6) = Form1.bcontd(1)) And Not (Form1.cellvalue(n8, n6) = Form1.bcontd(2)) And Not (Form1.cellvalue(n8, n6) = Form1.bcontd(3)) And Not (Form1.cellvalue(n8, n6) = Form1.bcontd(4)) And Not (Form1.cellvalue(n8, n6) = Form1.bcontd(5)) And Not (Form1.cellvalue(n8, n6) = Form1.bcontd(6)) Then
                                DataGridView1.Rows(n6 + 1).Cells(n8 + 1).Style.BackColor = Color.Cyan
                                DataGridView1.Rows(n6 + 1).Cells(n9 + 1).Style.BackColor = Color.Cyan
                            End If
                        End If

                    Next
                Next
            Next
        Next
        ' This pass runs last, so its yellow overrides cyan. When teacher n10's count in slot n11
        ' is above 1, every class in that slot with that teacher as first or second teacher is
        ' marked.
        For n10 = 1 To Form1.num
            For n11 = 1 To 35
                If Form1.cellteacherpieses(n11, n10) > 1 Then
                    For n12 = 1 To 24

                        If Form1.cellteach1(n11, n12) = Form1.teachername(n10) Then
                            DataGridView1.Rows(n12 + 1).Cells(n11 + 1).Style.BackColor = Color.Yellow
                        End If
                        If Form1.cellteach2(n11, n12) = Form1.teachername(n10) Then
                            DataGridView1.Rows(n12 + 1).Cells(n11 + 1).Style.BackColor = Color.Yellow
                        End If
                    Next
                End If
            Next
        Next

    End Sub


End Class
