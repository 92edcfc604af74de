' Builds a grid of how many times each subject appears for each class and shows it in
' DataGridView1; all inputs and some outputs live on Form1. On load the form calls 迄表示 with
' Form1.modej. That method lays out a DataTable whose column count shrinks as the argument rises
' from 0 to 6, and fills in the header and class-name cells. It then counts each subject across 35
' slots per class, writes the counts and per-class totals back into Form1.kyoukanum, and copies
' them into the grid. Modes 3 and 4 split the rows into three class groups sized cnum1, cnum2 and
' cnum3, separated by "×" rows; other modes use 24 classes in three blocks of eight. Finally the
' grid line colour comes from Form1.linecolor2, and Form21 is closed if open and then shown.
Imports System.ComponentModel
Imports System.Windows.Forms.DataGridView

Public Class Form26
    ''' <summary>
    ''' Public field; the Load handler passes Form1.modej, not this one.
    ''' </summary>
    Public modej As Integer
    ''' <summary>
    ''' Only 0 through 6 build the grid; any other value skips the build, and only the line colour
    ''' below is applied. The argument fixes the layout: "ID" plus 22-hyouji numbered columns, so 0
    ''' gives 23 columns and 6 gives 17.
    ''' </summary>
    Public Sub 迄表示(hyouji As Integer)
        Dim width As Integer
        width = 25
        If hyouji > -1 And hyouji < 7 Then
            If DataGridView1.Visible = True Then
                DataGridView1.Refresh()
            End If
            Dim table As New DataTable
            ' One 25-pixel slot per column plus 24 pixels of margin, e.g. hyouji=0 gives
            ' 23*25+1+23=599.
            DataGridView1.Width = (23 - hyouji) * width + 1 + 23
            If Form1.mode = 3 Or Form1.mode = 4 Then
                ' One 18-pixel slot per row plus 2, e.g. cnum=10 gives 18*16+2=290; other modes
                ' use a fixed 485.
                DataGridView1.Height = 18 * (Form1.cnum + 6) + 2
            Else
                DataGridView1.Height = 485
            End If
            DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            ' Column 0 holds the row number, column 1 the class names, columns 2–15 subjects 1–14,
            ' column 16 the total, and columns 17 onward subjects 15 and up.
            table.Columns.Add("ID")
            Dim sec, grp As Integer
            For sec = 1 To 22 - hyouji
                table.Columns.Add(sec.ToString)
            Next
            ' Modes 3 and 4 use rows 0 through cnum+4 (spacer, header, classes and three "×"
            ' rows); otherwise rows 0–25 hold a spacer, the header and 24 classes.
            If Form1.mode = 3 Or Form1.mode = 4 Then
                For grp = 1 To Form1.cnum + 5
                    table.Rows.Add(grp)
                Next
            Else
                For grp = 1 To 26
                    table.Rows.Add(grp)
                Next
            End If
            DataGridView1.GridColor = Color.Black
            DataGridView1.DataSource = table
            ' Widths and heights are set only after binding, because the columns and rows exist
            ' only once DataSource is assigned.
            DataGridView1.Columns(0).Width = 20

            DataGridView1.Rows(0).Height = 10
            DataGridView1.Rows(1).Height = 21
            For i = 2 To 22 - hyouji
                DataGridView1.Columns(i).Width = width
            Next
            ' Columns 1 and 16 are set after the loop so they override the default width of 25.
            DataGridView1.Columns(1).Width = 42
            DataGridView1.Columns(16).Width = 33
            If Form1.mode = 3 Or Form1.mode = 4 Then
                For i = 1 To 22 - hyouji
                    For j = 2 To Form1.cnum + 4
                        ' Body rows from row 2 get an 11-point font; rows 0 and 1 keep the grid
                        ' default.
                        DataGridView1.Rows(j).Cells(i).Style.Font = New Font("MS UI Gothic", 11)
                    Next
                Next
            Else
                For i = 1 To 22 - hyouji
                    For j = 2 To 25
                        DataGridView1.Rows(j).Cells(i).Style.Font = New Font("MS UI Gothic", 11)
                    Next
                Next
            End If
            ' With hyouji=6 the last column is column 16 itself, so it keeps width 33 instead of
            ' width+1.
            If hyouji = 6 Then
                DataGridView1.Columns(16).Width = 33
            Else
                DataGridView1.Columns(22 - hyouji).Width = width + 1
            End If
            For i = 1 To 22 - hyouji
                DataGridView1.Columns(i.ToString).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next
            If Form1.mode = 3 Or Form1.mode = 4 Then
                For i = 2 To Form1.cnum + 3
                    DataGridView1.Rows(i).Height = 18
                Next
                ' Thick dividers close the header rows and sit under each "×" separator row placed
                ' below.
                DataGridView1.Rows(0).DividerHeight = 2
                DataGridView1.Rows(1).DividerHeight = 2
                DataGridView1.Rows(Form1.cnum1 + 2).DividerHeight = 2
                DataGridView1.Rows(Form1.cnum1 + Form1.cnum2 + 3).DividerHeight = 2
                DataGridView1.Rows(Form1.cnum + 4).DividerHeight = 2
            Else
                For i = 2 To 25
                    DataGridView1.Rows(i).Height = 18
                Next
                DataGridView1.Rows(0).DividerHeight = 2
                DataGridView1.Rows(1).DividerHeight = 2
                ' Rows 9, 17 and 25 are the last rows of classes 1–8, 9–16 and 17–24.
                DataGridView1.Rows(9).DividerHeight = 2
                DataGridView1.Rows(17).DividerHeight = 2
                DataGridView1.Rows(25).DividerHeight = 2
            End If
            DataGridView1.Columns(0).DividerWidth = 2
            DataGridView1.Columns(1).DividerWidth = 2
            DataGridView1.Columns(15).DividerWidth = 2
            ' Dividers in the trailing columns are cleared, then column 16 and the last column are
            ' reset; with hyouji=6 both are column 16, so it ends with divider width 1.
            For i = 16 To 22 - hyouji
                DataGridView1.Columns(i).DividerWidth = 0
            Next
            DataGridView1.Columns(16).DividerWidth = 2
            DataGridView1.Columns(22 - hyouji).DividerWidth = 1
            DataGridView1.RowHeadersVisible = False
            ' Subjects 1–14 go to columns 2–15; later subjects skip the total column, so subject
            ' 15 lands in column 17.
            For i = 1 To 20 - hyouji
                If i < 15 Then
                    DataGridView1.Rows(1).Cells(i + 1).Value = Form1.kyouka(i)
                Else
                    DataGridView1.Rows(1).Cells(i + 2).Value = Form1.kyouka(i)
                End If
            Next
            DataGridView1.Rows(1).Cells(16).Value = "合計"
            ' Names for the three groups come from classname from slot 1, 9 and 17, matching the
            ' offsets used for the counts below.
            If Form1.mode = 3 Or Form1.mode = 4 Then
                For i = 1 To Form1.cnum1
                    DataGridView1.Rows(i + 1).Cells(1).Value = Form1.classname(i)
                Next
                DataGridView1.Rows(Form1.cnum1 + 2).Cells(1).Value = "×"
                For i = 1 To Form1.cnum2
                    DataGridView1.Rows(Form1.cnum1 + 2 + i).Cells(1).Value = Form1.classname(i + 8)
                Next
                DataGridView1.Rows(Form1.cnum1 + Form1.cnum2 + 3).Cells(1).Value = "×"
                For i = 1 To Form1.cnum3
                    DataGridView1.Rows(Form1.cnum1 + Form1.cnum2 + i + 3).Cells(1).Value = Form1.classname(i + 16)
                Next
                DataGridView1.Rows(Form1.cnum + 4).Cells(1).Value = "×"
                For i = 0 To Form1.cnum + 3
                    ' Rows 1 through cnum+4 get a fixed height; row 0 is not changed.
                    DataGridView1.Rows(i + 1).Resizable = DataGridViewTriState.[False]
                Next
            Else
                For i = 1 To 24
                    DataGridView1.Rows(i + 1).Cells(1).Value = Form1.classname(i)
                Next
                For i = 0 To 24
                    DataGridView1.Rows(i + 1).Resizable = DataGridViewTriState.[False]
                Next
            End If
            For i = 0 To 22 - hyouji
                DataGridView1.Columns(i).Resizable = DataGridViewTriState.[False]
            Next
            For Each cm As DataGridViewColumn In DataGridView1.Columns
                cm.SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            ' Only the number and class-name columns are read-only; count cells stay editable.
            DataGridView1.Columns(0).ReadOnly = True
            DataGridView1.Columns(1).ReadOnly = True

            ' Counts run for all 24 classes whatever the mode, overwriting Form1.kyoukanum.
            ' Subject i2 in class j2 counts the slots k2 (1–35) whose entry equals kyouka(i2); if
            ' kyouka(3) fills 4 of class 5's slots, kyoukanum(3,5)=4.
            Dim i2, j2, k2, knum As Integer
            For i2 = 1 To 14
                For j2 = 1 To 24
                    knum = 0
                    For k2 = 1 To 35
                        If Form1.cellvalue(k2, j2) = Form1.kyouka(i2) Then
                            knum = knum + 1
                        End If
                    Next
                    Form1.kyoukanum(i2, j2) = knum
                Next
            Next
            ' Subjects 15–20 are matched against cellsubject instead of cellvalue.
            For i2 = 15 To 20
                For j2 = 1 To 24
                    knum = 0
                    For k2 = 1 To 35
                        If Form1.cellsubject(k2, j2) = Form1.kyouka(i2) Then
                            knum = knum + 1
                        End If
                    Next
                    Form1.kyoukanum(i2, j2) = knum
                Next
            Next
            ' Classes named "×" get no counts, so their cells stay blank.
            If Form1.mode = 3 Or Form1.mode = 4 Then
                For i2 = 1 To Form1.cnum1
                    If Form1.classname(i2) <> "×" Then
                        For j2 = 1 To 14
                            DataGridView1.Rows(i2 + 1).Cells(j2 + 1).Value = Form1.kyoukanum(j2, i2)
                        Next
                    End If
                Next
                For i2 = 1 To Form1.cnum2
                    If Form1.classname(i2 + 8) <> "×" Then
                        For j2 = 1 To 14
                            DataGridView1.Rows(i2 + Form1.cnum1 + 2).Cells(j2 + 1).Value = Form1.kyoukanum(j2, i2 + 8)
                        Next
                    End If
                Next
                For i2 = 1 To Form1.cnum3
                    If Form1.classname(i2 + 16) <> "×" Then
                        For j2 = 1 To 14
                            DataGridView1.Rows(i2 + Form1.cnum1 + Form1.cnum2 + 3).Cells(j2 + 1).Value = Form1.kyoukanum(j2, i2 + 16)
                        Next
                    End If
                Next
                ' Extra subject columns exist only when 20-hyouji exceeds 14, that is for hyouji
                ' below 6.
                If 20 - hyouji > 14 Then
                    For i2 = 1 To Form1.cnum1
                        If Form1.classname(i2) <> "×" Then
                            For j2 = 15 To 20 - hyouji
                                DataGridView1.Rows(i2 + 1).Cells(j2 + 2).Value = Form1.kyoukanum(j2, i2)
                            Next
                        End If
                    Next
                    For i2 = 1 To Form1.cnum2
                        If Form1.classname(i2 + 8) <> "×" Then
                            For j2 = 15 To 20 - hyouji
                                DataGridView1.Rows(i2 + Form1.cnum1 + 2).Cells(j2 + 2).Value = Form1.kyoukanum(j2, i2 + 8)
                            Next
                        End If
                    Next
                    For i2 = 1 To Form1.cnum3
                        If Form1.classname(i2 + 16) <> "×" Then
                            For j2 = 15 To 20 - hyouji
                                DataGridView1.Rows(i2 + Form1.cnum1 + Form1.cnum2 + 3).Cells(j2 + 2).Value = Form1.kyoukanum(j2, i2 + 16)
                            Next
                        End If
                    Next
                End If
                ' Totals cover subjects 1–14 only. Each is stored in kyoukanum(21, class) and
                ' shown in column 16; counts 3, 2 and 0 give 5.
                For i2 = 1 To Form1.cnum1
                    If Form1.classname(i2) <> "×" Then
                        Dim sum As Integer
                        sum = 0
                        For j2 = 1 To 14
                            sum = sum + Form1.kyoukanum(j2, i2)
                        Next
                        Form1.kyoukanum(21, i2) = sum
                        DataGridView1.Rows(i2 + 1).Cells(16).Value = sum

                    End If
                Next
                For i2 = 1 To Form1.cnum2
                    If Form1.classname(i2 + 8) <> "×" Then
                        Dim sum As Integer
                        sum = 0
                        For j2 = 1 To 14
                            sum = sum + Form1.kyoukanum(j2, i2 + 8)
                        Next
                        Form1.kyoukanum(21, i2 + 8) = sum
                        DataGridView1.Rows(i2 + Form1.cnum1 + 2).Cells(16).Value = sum
                    End If
                Next
                For i2 = 1 To Form1.cnum3
                    If Form1.classname(i2 + 16) <> "×" Then
                        Dim sum As Integer
                        sum = 0
                        For j2 = 1 To 14
                            sum = sum + Form1.kyoukanum(j2, i2 + 16)
                        Next
                        Form1.kyoukanum(21, i2 + 16) = sum

                        DataGridView1.Rows(i2 + Form1.cnum1 + Form1.cnum2 + 3).Cells(16).Value = sum
                    End If
                Next
            Else
                ' In this layout class i2 is always in row i2+1, with no separator rows.
                For i2 = 1 To 24
                    If Form1.classname(i2) <> "×" Then
                        For j2 = 1 To 14
                            DataGridView1.Rows(i2 + 1).Cells(j2 + 1).Value = Form1.kyoukanum(j2, i2)
                        Next
                    End If
                Next

                If 20 - hyouji > 14 Then
                    For i2 = 1 To 24
                        If Form1.classname(i2) <> "×" Then
                            For j2 = 15 To 20 - hyouji
                                DataGridView1.Rows(i2 + 1).Cells(j2 + 2).Value = Form1.kyoukanum(j2, i2)
                            Next
                        End If
                    Next
                End If
                For i2 = 1 To 24
                    If Form1.classname(i2) <> "×" Then
                        Dim sum As Integer
                        sum = 0
                        For j2 = 1 To 14
                            sum = sum + Form1.kyoukanum(j2, i2)
                        Next
                        Form1.kyoukanum(21, i2) = sum
                        DataGridView1.Rows(i2 + 1).Cells(16).Value = sum
                    End If
                Next
            End If
        End If

        ' Overrides the black set during the build; values other than 1–5 keep the earlier colour.
        ' This also runs when hyouji is out of range.
        Select Case Form1.linecolor2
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

    Private Sub Form26_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        迄表示(Form1.modej)
        ' Closing first when already visible means Show opens the form afresh rather than just
        ' re-showing the open one.
        If Form21.Visible = True Then
            Form21.Close()
        End If
        Form21.Show()
    End Sub
End Class
