''' <summary>
''' Shows the teacher timetable held in Form1's shared arrays as a read-only DataGridView, then
''' renders that grid into a bitmap shown in PictureBox1. On load, Form1.mode picks the layout: mode
''' 2 or 4 uses 6 periods per day over 5 days (31 columns after ID), and any other mode uses 7
''' periods per day (36 columns). Each teacher's row gets their name, subject texts, yellow shading
''' where Form1.cellteacherpieses exceeds 1, and pink shading where Form1.cellabsence holds "×".
''' Button1 copies the rendered image to the clipboard, and Button2 copies the grid cells as text.
''' </summary>
Public Class Form29
    ''' <summary>
    ''' Filled only in Load, with an "ID" column plus numbered columns, and bound as the grid's
    ''' DataSource; loading twice would add duplicate column names.
    ''' </summary>
    Dim dataTable = New DataTable()
    ''' <summary>
    ''' Pixel width of each period column, set to 45 in Load before it is used in the width
    ''' calculations.
    ''' </summary>
    Dim haba As Integer
    ''' <summary>
    ''' The cropped grid image that PictureBox1 displays and Button1 copies.
    ''' </summary>
    Public canvas As Bitmap
    Private Sub Form29_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        haba = 45
        If Form1.mode = 2 Or Form1.mode = 4 Then
            ' Height allows 18 pixels per teacher row plus 21, matching the 18-pixel row height
            ' set below.
            canvas = New Bitmap(1400, 18 * Form1.num + 21)
            Me.Height = 75 + Form1.num * 18 + 60
            ' ID column 20 plus name column 45 plus 30 period columns of 45 gives 31*45+24 = 1419
            ' pixels.
            Dim DataGridViewWidth As Integer = 31 * haba + 20 + 4
            Me.DataGridView1.Width = DataGridViewWidth
            Me.PictureBox1.Width = DataGridViewWidth

            'セルの高さの特定
            Me.DataGridView1.Height = 75 + Form1.num * 18

            Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            Me.DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            dataTable.Columns.Add("ID")
            For i = 1 To 31
                dataTable.Columns.Add(i.ToString)
            Next

            ' Rows hold their 1-based number in the ID column: row 0 is a 15-pixel spacer, row 1
            ' carries period numbers, and rows 2 to num+1 hold teachers.
            For i = 1 To Form1.num + 2
                dataTable.Rows.Add(i)
            Next
            Me.DataGridView1.DataSource = dataTable
            '列幅設定
            Me.DataGridView1.Columns(0).Width = 20
            Me.DataGridView1.Rows(0).Height = 15
            Me.DataGridView1.Columns(1).Width = 45

            For i = 2 To 31
                Me.DataGridView1.Columns(i).Width = haba
            Next

            '行幅設定
            For i = 1 To Form1.num + 1
                Me.DataGridView1.Rows(i).Height = 18
            Next

            '本体の線の色
            Me.DataGridView1.GridColor = Color.Black
            '太い線の描画（日付の区切り）
            For i = 1 To 25 Step 6
                ' Steps 1, 7, 13, 19, 25 put a thick line after the name column and after each of
                ' the first four 6-period days (day 1 is cells 2 to 7).
                Me.DataGridView1.Columns(i).DividerWidth = 2
            Next

            'ID
            Me.DataGridView1.Columns(0).DividerWidth = 2

            '教科の区切り
            Me.DataGridView1.Rows(1).DividerHeight = 2
            ' Teacher j sits at row j+1, so row num1+1 is the last teacher of the first group;
            ' with num1 = 3 the thick line falls under row 4.
            Me.DataGridView1.Rows(Form1.num1 + 1).DividerHeight = 2
            Me.DataGridView1.Rows(Form1.num1 + Form1.num2 + 1).DividerHeight = 2
            Me.DataGridView1.Rows(Form1.num1 + Form1.num2 + Form1.num3 + 1).DividerHeight = 2

            '行ヘッダーを非表示
            Me.DataGridView1.RowHeadersVisible = False
            '日付

            Dim timesymbol As String() = New String() {"1", "2", "3", "4", "5", "6", "7"}
            For i = 0 To 5
                For k = 0 To 4
                    With Me.DataGridView1
                        ' Labels "1" to "6" repeat per day; i = 0, k = 1 writes "1" into cell 8,
                        ' the first period of day 2.
                        .Rows(1).Cells(i + 2 + k * 6).Value = timesymbol(i)
                        .Rows(1).Cells(i + 2 + k * 6).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                Next k
            Next i
            For i = 0 To 31
                Me.DataGridView1.Columns(i).Resizable = DataGridViewTriState.False
            Next
            For i = 0 To Form1.num + 1
                Me.DataGridView1.Rows(i).Resizable = DataGridViewTriState.False
            Next
            For Each column As DataGridViewColumn In DataGridView1.Columns
                column.SortMode = DataGridViewColumnSortMode.NotSortable
            Next column

            Me.DataGridView1.Columns(0).ReadOnly = True
            Me.DataGridView1.Columns(1).ReadOnly = True

            ' Only values 1 to 5 change the grid color; any other value keeps the black set
            ' earlier.
            Select Case Form1.linecolor
                Case 1
                    Me.DataGridView1.GridColor = Color.Gray
                Case 2
                    Me.DataGridView1.GridColor = Color.Black
                Case 3
                    Me.DataGridView1.GridColor = Color.DarkGray
                Case 4
                    Me.DataGridView1.GridColor = Color.LightGray
                Case 5
                    Me.DataGridView1.GridColor = Color.White
            End Select
            For j = 1 To Form1.num
                Me.DataGridView1.Rows(1 + j).Cells(1).Value = Form1.teachername(j)
            Next
            For j = 1 To Form1.num
                For z = 1 To 5
                    For i = 1 To 6
                        ' The source arrays keep 7 slots per day, and this layout skips each day's
                        ' 7th slot; z = 2, i = 1 reads slot 8 into cell 8.
                        Me.DataGridView1.Rows(j + 1).Cells((z - 1) * 6 + i + 1).Value = Form1.cellteachersubject((z - 1) * 7 + i, j)
                        If Form1.cellteacherpieses((z - 1) * 7 + i, j) > 1 Then
                            Me.DataGridView1.Rows(j + 1).Cells((z - 1) * 6 + i + 1).Style.BackColor = Color.Yellow
                        Else
                            ' Color.Empty clears any earlier highlight so the cell falls back to
                            ' the default style.
                            Me.DataGridView1.Rows(j + 1).Cells((z - 1) * 6 + i + 1).Style.BackColor = Color.Empty
                        End If
                    Next i
                Next z
            Next j

            For x = 1 To Form1.num
                For i = 1 To 34
                    If Form1.cellabsence(i, x) = "×" Then
                        ' Slots 7, 14, 21 and 28 match no case and are ignored; the shift grows by
                        ' one per day, so slot 29 (day 5, period 1) lands in cell 26. This runs
                        ' after the subject pass, so pink replaces yellow.
                        Select Case i
                            Case 1 To 6
                                Me.DataGridView1.Rows(x + 1).Cells(i + 1).Style.BackColor = Color.LightPink
                            Case 8 To 13
                                Me.DataGridView1.Rows(x + 1).Cells(i).Style.BackColor = Color.LightPink
                            Case 15 To 20
                                Me.DataGridView1.Rows(x + 1).Cells(i - 1).Style.BackColor = Color.LightPink
                            Case 22 To 27
                                Me.DataGridView1.Rows(x + 1).Cells(i - 2).Style.BackColor = Color.LightPink
                            Case 29 To 34
                                Me.DataGridView1.Rows(x + 1).Cells(i - 3).Style.BackColor = Color.LightPink
                        End Select
                    End If
                Next
            Next

            '画面コピーの場合
            Dim DataBmp As New Bitmap(DataGridView1.Width, DataGridView1.Height)
            ' Grid is captured at its full size, headers and ID column included, before being
            ' cropped onto the canvas.
            DataGridView1.DrawToBitmap(DataBmp, New Rectangle(0, 0, DataGridView1.Width, DataGridView1.Height))

            '最終的にフォーム上に描画するためのグラフ化
            Dim g As Graphics = Graphics.FromImage(canvas)
            ' White fill clears the canvas first; it is clipped to the canvas size.
            g.FillRectangle(Brushes.White, 0, 0, 1623, 600)
            ' Drawing at -19, -34 leaves the leftmost 19 and top 34 pixels of the grid image
            ' outside the canvas.
            g.DrawImage(DataBmp, -19, -34)
            g.Dispose()
            DataBmp.Dispose()
            PictureBox1.Image = canvas

        Else
            Dim haba2 As Integer
            canvas = New Bitmap(1624, 18 * Form1.num + 21)
            ' ID 20 plus name 45 plus 35 period columns gives 36*45+24 = 1644 pixels; the picture
            ' box is 5 pixels narrower.
            haba2 = 36 * haba + 20 + 4
            Me.DataGridView1.Width = haba2
            Me.PictureBox1.Width = haba2 - 5
            Me.Height = 75 + Form1.num * 18 + 60
            Me.DataGridView1.Height = 75 + Form1.num * 18


            Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            Me.DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            dataTable.Columns.Add("ID")
            For i = 1 To 36
                dataTable.Columns.Add(i.ToString)
            Next

            For i = 1 To Form1.num + 2
                dataTable.Rows.Add(i)
            Next
            Me.DataGridView1.DataSource = dataTable
            Me.DataGridView1.Columns(0).Width = 20
            Me.DataGridView1.Rows(0).Height = 15
            Me.DataGridView1.Columns(1).Width = 45
            '列幅変更
            For i = 2 To 36
                Me.DataGridView1.Columns(i).Width = haba
            Next

            '行幅を変更
            For i = 1 To Form1.num + 2
                Me.DataGridView1.Rows(i).Height = 18
            Next

            '本体線の色の変更
            Me.DataGridView1.GridColor = Color.Black

            ' Steps 1, 8, 15, 22, 29, 36 mark the name column and the end of each 7-period day.
            For i = 1 To 36 Step 7
                Me.DataGridView1.Columns(i).DividerWidth = 2
            Next

            Me.DataGridView1.Columns(0).DividerWidth = 2
            '教科の区切り
            Me.DataGridView1.Rows(1).DividerHeight = 2
            Me.DataGridView1.Rows(Form1.num1 + 1).DividerHeight = 2
            Me.DataGridView1.Rows(Form1.num1 + Form1.num2 + 1).DividerHeight = 2
            Me.DataGridView1.Rows(Form1.num1 + Form1.num2 + Form1.num3 + 1).DividerHeight = 2

            Me.DataGridView1.RowHeadersVisible = False

            Dim timesymbol As String() = New String() {"1", "2", "3", "4", "5", "6", "7"}
            For z = 0 To 6
                For i = 0 To 4
                    ' z = 0, i = 1 writes "1" into cell 9, the first period of day 2.
                    Me.DataGridView1.Rows(1).Cells(z + 2 + i * 7).Value = timesymbol(z)
                    Me.DataGridView1.Rows(1).Cells(z + 2 + i * 7).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                Next
            Next


            'セルの設定変更±区切り
            For i = 0 To 36
                Me.DataGridView1.Columns(i).Resizable = DataGridViewTriState.False
            Next
            For i = 0 To Form1.num + 1
                Me.DataGridView1.Rows(i).Resizable = DataGridViewTriState.False
            Next
            For Each column As DataGridViewColumn In DataGridView1.Columns
                column.SortMode = DataGridViewColumnSortMode.NotSortable
            Next column
            Me.DataGridView1.Columns(0).ReadOnly = True
            Me.DataGridView1.Columns(1).ReadOnly = True
            Select Case Form1.linecolor
                Case 1
                    Me.DataGridView1.GridColor = Color.Gray
                Case 2
                    Me.DataGridView1.GridColor = Color.Black
                Case 3
                    Me.DataGridView1.GridColor = Color.DarkGray
                Case 4
                    Me.DataGridView1.GridColor = Color.LightGray
                Case 5
                    Me.DataGridView1.GridColor = Color.White
            End Select
            For j = 1 To Form1.num
                Me.DataGridView1.Rows(1 + j).Cells(1).Value = Form1.teachername(j)
            Next
            For j = 1 To Form1.num
                For i = 1 To 6 * 5 + 5

                    ' With 7 slots per day all 35 source slots are used, so slot i maps straight
                    ' to cell i+1.
                    Me.DataGridView1.Rows(j + 1).Cells(i + 1).Value = Form1.cellteachersubject(i, j)
                    If Form1.cellteacherpieses(i, j) > 1 Then
                        Me.DataGridView1.Rows(j + 1).Cells(i + 1).Style.BackColor = Color.Yellow
                    Else
                        Me.DataGridView1.Rows(j + 1).Cells(i + 1).Style.BackColor = Color.Empty
                    End If

                Next i
            Next j

            For j = 1 To Form1.num
                For i = 1 To 6 * 5 + 5
                    If Form1.cellabsence(i, j) = "×" Then
                        ' Same slot-to-cell mapping as the subject pass, run afterwards so absence
                        ' shading wins over yellow.
                        Me.DataGridView1.Rows(j + 1).Cells(i + 1).Style.BackColor = Color.LightPink
                    End If
                Next
            Next

            '画面をコピーする場合

            Dim DataBmp As New Bitmap(DataGridView1.Width, DataGridView1.Height)
            DataGridView1.DrawToBitmap(DataBmp, New Rectangle(0, 0, DataGridView1.Width, DataGridView1.Height))

            '最終的にフォーム上に描画するためのグラフ化
            Dim g As Graphics = Graphics.FromImage(canvas)
            g.FillRectangle(Brushes.White, 0, 0, 1623, 600)
            ' Vertical offset is one pixel smaller than in the 6-period branch.
            g.DrawImage(DataBmp, -19, -33)
            g.Dispose()
            DataBmp.Dispose()
            PictureBox1.Image = canvas

        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Asks for confirmation; nothing is copied unless Yes is chosen.
        Dim result As DialogResult = MessageBox.Show("クリックボードにコピーしますか？",
                                                     "",
                                                     MessageBoxButtons.YesNo,
                                                     MessageBoxIcon.Information)


        ' 「はい」が選択された時
        If result = DialogResult.Yes Then
            ' Copies the rendered canvas image, not the grid cells.
            Clipboard.SetDataObject(PictureBox1.Image)
            MessageBox.Show("クリックボードにコピーしました。")
        End If


    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Form1.mode = 2 Or Form1.mode = 4 Then
            ' Selects rows 1 to num+1 and columns from 1, so the period-number row, names and
            ' timetable are copied, but the ID column and spacer row are left out.
            For j = 1 To Form1.num + 1
                For i = 1 To 31
                    Me.DataGridView1.Item(i, j).Selected = True
                Next
            Next
        Else
            For j = 1 To Form1.num + 1
                For i = 1 To 36
                    Me.DataGridView1.Item(i, j).Selected = True
                Next
            Next
        End If


        ' GetClipboardContent builds the clipboard data from the currently selected cells, so the
        ' selection must be made first; clearing it afterwards removes the visible highlight.
        System.Windows.Forms.Clipboard.SetDataObject(DataGridView1.GetClipboardContent())
        MessageBox.Show("全データをTextコピーしました。")
        DataGridView1.ClearSelection()
    End Sub
End Class
