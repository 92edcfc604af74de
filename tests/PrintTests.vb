''' <summary>
''' VB印刷 (Form1 Button34) after the automatic run on the school of Form1Fixture: Form18 with Form19
''' and Form25, Form29, Form26 with Form21, Form16 with Form28, and the page, Form31.
''' </summary>
Public Class PrintTests

    ''' <summary>Starts the program, runs 自動 and opens the print forms with VB印刷.</summary>
    Private Shared Function OpenPrint() As VBjikanwari4.Form1
        Dim f1 = Start()
        f1.Button10.PerformClick()
        Using New Dialogs()
            ' Dialogs answers with OK each window Button34 opens.
            f1.Button34.PerformClick()
        End Using
        Return f1
    End Function

    ''' <summary>Whether any pixel of area (x, y, w, h) of Form31, doubled on its canvas, is not white.</summary>
    Private Shared Function Drawn(x As Integer, y As Integer, w As Integer, h As Integer) As Boolean
        ' The canvas holds Form31's layout at twice its scale, so area (x, y, w, h) spans canvas
        ' pixels 2x to 2(x + w) - 1 across, likewise down, read every third pixel: Drawn(0, 20,
        ' 1100, 450) checks x 0, 3 … 2199 and y 40 … 939. ToArgb is compared because GetPixel's
        ' colour is not the named Color.White. A zero-size area gives False.
        Dim c = Forms.Form31.canvas
        For px = x * 2 To (x + w) * 2 - 1 Step 3
            For py = y * 2 To (y + h) * 2 - 1 Step 3
                If c.GetPixel(px, py).ToArgb() <> Color.White.ToArgb() Then Return True
            Next
        Next
        Return False
    End Function

    <Fact>
    Public Sub J16_VB印刷_LaysThePicturesOutAndPrintsThePage()
        Ui(Sub()
               Dim f1 = OpenPrint()
               Dim f18 = Forms.Form18, f19 = Forms.Form19, f25 = Forms.Form25, f31 = Forms.Form31
               Dim g = f18.DataGridView1
               ' Row 1 carries the week, the month from atai6 and the day labels, with day 2 six
               ' columns after day 1.
               Assert.Equal({"1週", f1.atai6 & "月", "1日", "(月)", "2日"}, {1, 2, 3, 4, 9}.Select(Function(c) g.Rows(1).Cells(c).Value))
               Assert.Equal({"1-1", f1.cellsubject(1, 1)}, {g.Rows(3).Cells(1).Value, g.Rows(3).Cells(2).Value})
               Assert.Equal(g.Width, f19.PictureBox1.Image.Width)
               Assert.Equal({"A", f1.cellteachersubject(1, 1)}, {Forms.Form29.DataGridView1.Rows(2).Cells(1).Value, Forms.Form29.DataGridView1.Rows(2).Cells(2).Value})
               Assert.Equal(Forms.Form26.DataGridView1.Height, Forms.Form21.PictureBox1.Image.Height)
               ' Picture sizes follow their grids; Form28's adds atai3 and atai4 to the height.
               Assert.Equal(Forms.Form16.DataGridView1.Height + f1.atai3 + f1.atai4, Forms.Form28.PictureBox1.Image.Height)

               f19.Button1.PerformClick()
               ' ComboBox1 index m Mod 4 runs 2, 3, 0, 1, and mode is expected at index + 1: modes
               ' 3 and 1 (even m) give 37 columns, modes 4 and 2 give 32.
               For m = 2 To 5
                   f25.TextBox1.Text = m.ToString
                   f25.ComboBox1.SelectedIndex = m Mod 4
                   f25.Button1.PerformClick()
                   Assert.Equal(m Mod 4 + 1, f1.mode)
                   Assert.Equal(m & "週", g.Rows(1).Cells(1).Value)
                   Assert.Equal(If(m Mod 2 = 0, 37, 32), g.Columns.Count)
                   Assert.Equal(g.Height, f19.PictureBox1.Image.Height)
               Next

               Dim red As New Bitmap(40, 20)
               Using gr = Graphics.FromImage(red)
                   gr.Clear(Color.Red)
               End Using
               ' The folder exists because the program creates it at start; the eight clicks then
               ' fill the canvas regions checked below.
               red.Save("Data/PrintImageData/image01.jpeg", Imaging.ImageFormat.Jpeg)
               For Each b In {f31.Button1, f31.Button2, f31.Button4, f31.Button5, f31.Button7, f31.Button8, f31.Button10, f31.Button11}
                   b.PerformClick()
               Next
               Assert.True(Drawn(0, 20, 1100, 450) And Drawn(0, 470, 1100, 480) And Drawn(1100, 20, 250, 450) And Drawn(1100, 490, 250, 350))
               ' Button15 is expected to open two windows: Yes answers the first, OK the second.
               Using d As New Dialogs(DialogResult.Yes)
                   f31.Button15.PerformClick()
                   Assert.Equal(2, d.Captions.Count)
               End Using

               ' Button3 is expected to blank area 1 and canvas pixel (200, 20); Form19's Button9
               ' draws them again.
               f31.Button3.PerformClick()
               Assert.False(Drawn(0, 20, 1100, 450))
               Assert.Equal(Color.White.ToArgb(), f31.canvas.GetPixel(200, 20).ToArgb())
               f19.Button9.PerformClick()
               Assert.True(Drawn(0, 20, 1100, 450))
               ' The JPEG is lossy, so the red is checked within a range, not exactly.
               Assert.True(f31.canvas.GetPixel(200, 20).R > 200 And f31.canvas.GetPixel(200, 20).G < 80)
               ' Area 5, drawn from its file by the rebuild, is cleared from the print canvas too.
               Dim area5 = {f31.TextBox19, f31.TextBox20, f31.TextBox21, f31.TextBox22}.Select(Function(t) CInt(t.Text)).ToArray()
               Assert.True(Drawn(area5(0), area5(1), area5(2), area5(3)))
               f31.Button18.PerformClick()
               Assert.False(Drawn(area5(0), area5(1), area5(2), area5(3)))

               ' Printing needs a printer (README): without one the page's margins cannot be read.
               If Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
                   ' With no printer Button28 is expected to throw InvalidPrinterException; with
                   ' one, Print and Page Setup open in that order.
                   Assert.Throws(Of Printing.InvalidPrinterException)(Sub() f31.Button28.PerformClick())
               Else
                   Using d As New Dialogs()
                       f31.Button28.PerformClick()
                       Assert.Equal({"Print", "Page Setup"}, d.Captions)
                   End Using
               End If

               ' TextBox1's 7 must survive closing and reopening Form31, and Form19's Button9
               ' shows only while Form31 is open.
               f31.TextBox1.Text = "7"
               f31.Close()
               Assert.False(f19.Button9.Visible)
               Using New Dialogs()
                   f1.Button34.PerformClick()
               End Using
               Assert.Equal("7", Forms.Form31.TextBox1.Text)
               Assert.True(f19.Button9.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub Area1_AfterASmallerLayout_ShowsNothingOfTheOldOne()
        Ui(Sub()
               OpenPrint()
               Forms.Form31.Button2.PerformClick()
               Forms.Form19.Button1.PerformClick()
               ' Index 3 is mode 4, the 32-column layout; redrawn area 1 must leave nothing in the
               ' strip past the narrower table.
               Forms.Form25.ComboBox1.SelectedIndex = 3
               Forms.Form25.Button1.PerformClick()
               Forms.Form31.Button2.PerformClick()
               Assert.False(Drawn(945, 20, 150, 450))
           End Sub)
    End Sub

    <Fact>
    Public Sub Form28_TopMargin_StaysWhite()
        Ui(Sub()
               Dim f1 = Start()
               f1.atai3 = 15
               Using New Dialogs()
                   f1.Button34.PerformClick()
               End Using
               Dim p = CType(Forms.Form28.PictureBox1.Image, Bitmap)
               ' Index i maps to x = i Mod width and y = i \ width, covering the top 15 rows; with
               ' width 500, i = 501 is pixel (1, 1).
               Assert.True(Enumerable.Range(0, p.Width * 15).All(Function(i) p.GetPixel(i Mod p.Width, i \ p.Width).ToArgb() = Color.White.ToArgb()))
           End Sub)
    End Sub

    <Fact>
    Public Sub Area4_Frame_IsNotOnThePrintCanvas()
        Ui(Sub()
               OpenPrint()
               Forms.Form31.Button10.PerformClick()
               ' The frame Button10 draws for area 4 is expected to stay off the print canvas.
               Assert.False(Drawn(1100, 490, 250, 350))
           End Sub)
    End Sub

    <Fact>
    Public Sub SixPeriodLayout_TakesTwentyFourClassesAndShowsAbsencesUpToFridayPeriod6()
        Ui(Sub()
               Dim f1 = Start()
               ' A 24th class makes eight in the third group; mode 2 is the six-period layout, and
               ' slot 33 is marked absent for teacher 1.
               f1.classname(24) = "3-8" : f1.cnum3 = 8 : f1.cnum = 24
               f1.mode = 2
               f1.cellabsence(33, 1) = "×"
               f1.Button10.PerformClick()
               Using New Dialogs()
                   f1.Button34.PerformClick()
               End Using
               ' Class 24 sits in row 26, two below its index, as class 1 does in row 3.
               Assert.Equal({"3-8", f1.cellsubject(1, 1)}, {Forms.Form18.DataGridView1.Rows(26).Cells(1).Value, Forms.Form18.DataGridView1.Rows(3).Cells(2).Value})
               ' Slot 33 (Friday period 5) is column 30 of the six-period teachers' table.
               Assert.Equal(Color.LightPink, Forms.Form29.DataGridView1.Rows(2).Cells(30).Style.BackColor)
           End Sub)
    End Sub

    <Fact>
    Public Sub ミス確認_BoxNotANumber_ChangesNothing()
        Ui(Sub()
               Dim f1 = OpenPrint()
               Forms.Form19.Button1.PerformClick()
               Dim f25 = Forms.Form25
               f25.TextBox1.Text = "5"
               ' One bad box stops the whole apply: one message, handan False, and atai1, atai4
               ' and mode still 1, 10 and 1 despite TextBox1's 5 and index 2.
               f25.TextBox4.Text = "x"
               f25.ComboBox1.SelectedIndex = 2
               Using d As New Dialogs()
                   f25.Button1.PerformClick()
                   Assert.Equal(1, d.Captions.Count)
               End Using
               Assert.False(Forms.Form18.handan)
               Assert.Equal({1, 10, 1}, {f1.atai1, f1.atai4, f1.mode})
               Assert.Equal("1週", Forms.Form18.DataGridView1.Rows(1).Cells(1).Value)
           End Sub)
    End Sub

    <Fact>
    Public Sub DayNumbers_RestartAfterTheMonthsLastDay()
        Ui(Sub()
               Dim f1 = Start()
               ' 2028 is a leap year, so from day 27 the row runs 27, 28, 29, then restarts at 1;
               ' in 2027, set through TextBox5, 28 is last, and index 1's layout puts the days at
               ' columns 3, 8, 14, 20, 26.
               f1.atai5 = 2028
               f1.atai6 = 2
               Using New Dialogs()
                   f1.Button34.PerformClick()
               End Using
               Dim g = Forms.Form18.DataGridView1
               Dim days = Function(cols As Integer()) String.Join(",", cols.Select(Function(c) g.Rows(1).Cells(c).Value))
               Forms.Form19.Button1.PerformClick()
               Dim f25 = Forms.Form25
               f25.TextBox2.Text = "27"
               f25.Button1.PerformClick()
               Assert.Equal("2月", g.Rows(1).Cells(2).Value)
               Assert.Equal("27日,28日,29日,1日,2日", days({3, 9, 16, 23, 30}))
               Forms.Form18.TextBox5.Text = "2027"
               f25.ComboBox1.SelectedIndex = 1
               f25.Button1.PerformClick()
               Assert.Equal("27日,28日,1日,2日,3日", days({3, 8, 14, 20, 26}))
           End Sub)
    End Sub

End Class
