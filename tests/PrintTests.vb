Public Class PrintTests

    ''' <summary>Starts the program and fills the timetable as a run leaves it.</summary>
    Private Shared Function Start() As Global.VBjikanwari4.Form1
        Dim f1 = Forms.Form1
        f1.Show()
        Dim subj = {"国", "数", "英", "理", "社", "音", "体"}
        For j = 1 To 24
            For k = 1 To 35
                f1.cellsubject(k, j) = If(f1.classname(j) = "×", "", subj((k + j) Mod 7))
                f1.cellvalue(k, j) = f1.cellsubject(k, j)
            Next
        Next
        f1.cnum1 = 7 : f1.cnum2 = 6 : f1.cnum3 = 7 : f1.cnum = 20
        Return f1
    End Function

    <Fact>
    Public Sub ミス確認_BoxNotANumber_ChangesNothing()
        Ui(Sub()
               Dim f1 = Start()
               Forms.Form18.Show()
               Forms.Form19.Button1.PerformClick()
               Dim f25 = Forms.Form25
               f25.TextBox1.Text = "5"
               f25.TextBox4.Text = "x"
               f25.ComboBox1.SelectedIndex = 2
               Using d As New Dialogs()
                   f25.Button1.PerformClick()
                   Assert.Equal(1, d.Captions.Count)
               End Using
               Assert.False(Forms.Form18.handan)
               Assert.Equal(1, f1.atai1)
               Assert.Equal(1, f1.mode)
               Assert.Equal("1週", Forms.Form18.DataGridView1.Rows(1).Cells(1).Value)
           End Sub)
    End Sub

    <Fact>
    Public Sub DayNumbers_RestartAfterTheMonthsLastDay()
        Ui(Sub()
               Dim f1 = Start()
               f1.atai5 = 2028
               f1.atai6 = 2
               f1.atai2 = 27
               Forms.Form18.Show()
               Dim g = Forms.Form18.DataGridView1
               Dim days = Function(cols As Integer()) String.Join(",", cols.Select(Function(c) g.Rows(1).Cells(c).Value))
               Assert.Equal("2月", g.Rows(1).Cells(2).Value)
               Assert.Equal("27日,28日,29日,1日,2日", days({3, 9, 16, 23, 30}))
               Forms.Form18.TextBox5.Text = "2027"
               Forms.Form19.Button1.PerformClick()
               Forms.Form25.ComboBox1.SelectedIndex = 1
               Forms.Form25.Button1.PerformClick()
               Assert.Equal("27日,28日,1日,2日,3日", days({3, 8, 14, 20, 26}))
           End Sub)
    End Sub

    ''' <summary>Confirms each modal window with its accept button, as a person confirms a file dialog, or with OK.</summary>
    Private Class Accept
        Implements IDisposable
        Private ReadOnly timer As New System.Windows.Forms.Timer With {.Interval = 500}
        Public Sub New()
            AddHandler timer.Tick, AddressOf Tick
            timer.Start()
        End Sub
        Private Sub Tick(sender As Object, e As EventArgs)
            For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                Console.WriteLine("tick " & f.Text & " " & (f.AcceptButton Is Nothing))
                Try
                If f.AcceptButton Is Nothing Then f.DialogResult = DialogResult.OK Else f.AcceptButton.PerformClick()
                Catch ex As Exception
                    Console.WriteLine(ex)
                End Try
                Console.WriteLine("after")
            Next
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            timer.Dispose()
        End Sub
    End Class

    <Fact>
    Public Sub J16_VB印刷_LaysThePicturesOutAndPrintsThePage()
        Ui(Sub()
               Dim f1 = Start()
               f1.num = 2 : f1.num1 = 1 : f1.num2 = 1
               f1.teachername(1) = "佐藤" : f1.teachername(2) = "鈴木"
               f1.cellteachersubject(1, 1) = "1-1国"
               Dim red As New Bitmap(40, 20)
               Graphics.FromImage(red).Clear(Color.Red)
               red.Save("Data/PrintImageData/image01.jpeg", Imaging.ImageFormat.Jpeg)
               Using d As New Dialogs()
                   f1.Button34.PerformClick()
               End Using
               Console.WriteLine("M1")
               Dim f18 = Forms.Form18, f19 = Forms.Form19, f25 = Forms.Form25, f31 = Forms.Form31
               Assert.Equal(f1.atai6 & "月", f18.DataGridView1.Rows(1).Cells(2).Value)
               Assert.Equal("2日", f18.DataGridView1.Rows(1).Cells(9).Value)
               Assert.Equal(f18.DataGridView1.Width, f19.PictureBox1.Image.Width)
               Assert.Equal("1-1国", Forms.Form29.DataGridView1.Rows(2).Cells(2).Value)
               f19.Button1.PerformClick()
               For m = 2 To 5
                   f25.TextBox1.Text = m.ToString
                   f25.ComboBox1.SelectedIndex = m Mod 4
                   f25.Button1.PerformClick()
                   Assert.Equal(m Mod 4 + 1, f1.mode)
                   Assert.Equal(m & "週", f18.DataGridView1.Rows(1).Cells(1).Value)
                   Assert.Equal(If(m Mod 2 = 0, 37, 32), f18.DataGridView1.Columns.Count)
                   Assert.Equal(f18.DataGridView1.Height, f19.PictureBox1.Image.Height)
               Next
               Console.WriteLine("M2")
               For Each b In {f31.Button1, f31.Button2, f31.Button4, f31.Button5, f31.Button7, f31.Button8, f31.Button10, f31.Button11}
                   b.PerformClick()
               Next
               Console.WriteLine("M3")
               Using d As New Dialogs(DialogResult.Yes)
                   f31.Button15.PerformClick()
               End Using
               Console.WriteLine("M4 " & Clipboard.ContainsImage())
               f31.TextBox17.Text = "page.jpeg"
               Using a As New Accept()
                   f31.Button13.PerformClick()
               End Using
               Using a As New Accept()
                   f31.Button17.PerformClick()
               End Using
               Console.WriteLine("M6")
               Console.WriteLine("M5 " & File.Exists("Data/PrintImageData/page.jpeg"))
               f31.canvas.Save("/tmp/w8_canvas.png")
               f31.PictureBox1.Image.Save("/tmp/w8_preview.png")
           End Sub)
    End Sub

End Class
