Imports MiniExcelLibs

''' <summary>
''' Drives Form1 and Form16 through their buttons and checks alldata.txt, where weekly subject
''' counts are kept, field by field through Saved.
''' </summary>
Public Class CountTests

    ''' <summary>
    ''' Starts the program with class 1 holding 数T, 数, 数 and 理 ×32 in the grid, and recounts
    ''' (集計再計算) so that cellsubject and cellvalue hold them.
    ''' </summary>
    Friend Shared Function StartWithTimetable() As Global.VBjikanwari4.Form1
        Dim f1 = StartProgram()
        ' Slot c of class 1 sits in grid row 2, cell c + 1. Slot 1 gets 数T, slots 2 and 3 get 数
        ' and slots 4 to 35 get 理, which gives the 32 理 that the counts later show.
        For c = 1 To 35
            f1.DataGridView1.Rows(2).Cells(c + 1).Value = If(c = 1, "数T", If(c <= 3, "数", "理"))
        Next
        Using New Dialogs()
            f1.Button29.PerformClick()
        End Using
        Return f1
    End Function

    ''' <summary>Starts as above and opens Form16 with Form1's Button25.</summary>
    Private Shared Function OpenForm16() As Global.VBjikanwari4.Form16
        Using New Dialogs()
            StartWithTimetable().Button25.PerformClick()
        End Using
        Return Forms.Form16
    End Function

    ''' <summary>
    ''' Given to each file dialog as its answer and read back by Saved, so what the form writes is
    ''' what the asserts read.
    ''' </summary>
    Private Const Alldata = "Data/RealTotal/CumulativeTotal/alldata.txt"

    ''' <summary>cudata(week, column, class) as alldata.txt holds it.</summary>
    Private Shared Function Saved(week As Integer, column As Integer, cls As Integer) As String
        ' Field 0 is a leading label, such as 初期化 after a reset, and each week holds 24 classes of
        ' 21 columns, 504 fields. Week 2, column 3, class 1 is field 1 + 1008 + 0 + 2 = 1011, and
        ' week 5, column 21, class 24 is 1 + 2520 + 483 + 20 = 3024.
        Return File.ReadAllText(Alldata).Split(","c)(1 + week * 504 + (cls - 1) * 21 + column - 1)
    End Function

    ''' <summary>Excel/Opagg.xlsx with 7 in C3 (class 1, column 1) and 9 in W26 (class 24, column 21).</summary>
    Private Shared Sub MakeOpagg()
        ' Each of the 26 rows is keyed A to W (ChrW(65 + c) for c = 0 to 22). Only row 3 at c = 2
        ' (C3) and row 26 at c = 22 (W26) hold values and every other cell is Nothing, so the
        ' import sees exactly two numbers.
        Dim rows = Enumerable.Range(1, 26).Select(Function(r) Enumerable.Range(0, 23).ToDictionary(Function(c) ChrW(65 + c).ToString(), Function(c) If(r = 3 And c = 2, 7, If(r = 26 And c = 22, CObj(9), Nothing))))
        ' With no header row the first dictionary is written as sheet row 1, which keeps C3 and
        ' W26 where the import reads them.
        MiniExcel.SaveAs("Excel/Opagg.xlsx", rows, printHeader:=False)
    End Sub

    <Fact>
    Public Sub J14_WeeklyCountsSavedTotalledImportedAndWeekKept()
        Ui(Sub()
               Dim f16 = OpenForm16()
               Using d As New Dialogs()
                   Dim g = f16.DataGridView1
                   ' 数 is subject 3 (column 4; 数T counts as 数 too), 理 subject 4, 数T subject 15 (column 17); 16 is the total.
                   Assert.Equal({"3", "32", "35", "1"}, {4, 5, 16, 17}.Select(Function(c) CStr(g.Rows(2).Cells(c).Value)))
                   Assert.Equal("×", g.Rows(25).Cells(1).Value)
                   f16.TextBox1.Text = "2"
                   ' The week-2 save asks for a file, so alldata.txt is queued as the dialog's
                   ' answer before the click.
                   d.FileNames.Enqueue(Alldata)
                   f16.Button1.PerformClick()
                   ' Saved column k lines up with grid column k + 1: column 3 is 数 (3) and column
                   ' 15 is the grid's total (35). Week 1 was never saved and reads 0.
                   Assert.Equal("3", Saved(2, 3, 1))
                   Assert.Equal("35", Saved(2, 15, 1))
                   Assert.Equal("0", Saved(1, 3, 1))
                   f16.Button2.PerformClick()
                   Assert.Equal("2週までの合計データ", f16.Label3.Text)
                   Assert.Equal("3", CStr(g.Rows(2).Cells(4).Value))
                   f16.TextBox2.Text = "1"
                   f16.Button4.PerformClick()
                   ' Week 1 on its own, chosen in TextBox2 and shown by Button4, is all zeros.
                   Assert.Equal("0", CStr(g.Rows(2).Cells(4).Value))
                   f16.Button11.PerformClick()
                   ' Line ends are reduced to vbLf, so the check does not depend on how the box
                   ' returns them.
                   Assert.Contains("1週：---------" & vbLf & "2週：OK", f16.RichTextBox1.Text.Replace(vbCrLf, vbLf))

                   ' Button9 sits behind 12345 in the week box and reads C3 (class 1, column 1) to W26.
                   MakeOpagg()
                   f16.TextBox2.Text = "12345"
                   Assert.True(f16.GroupBox3.Visible)
                   f16.TextBox3.Text = "5"
                   d.FileNames.Enqueue(Alldata)
                   f16.Button9.PerformClick()
                   Assert.Equal({"7", "9"}, {Saved(5, 1, 1), Saved(5, 21, 24)})

                   f16.Button8.PerformClick()
                   Assert.Contains("1-1", Clipboard.GetText())
               End Using
               Using d As New Dialogs(DialogResult.Yes)
                   f16.Button13.PerformClick()
                   Assert.Equal(2, d.Captions.Count)
               End Using
               ' Mono's clipboard gives no picture back; the copy is seen replacing the text.
               Assert.False(Clipboard.ContainsText())
               ' Cancelled in the file dialog, neither a week nor the reset is written.
               Using New Dialogs(DialogResult.OK, DialogResult.Cancel, DialogResult.Yes, DialogResult.Cancel)
                   f16.TextBox1.Text = "3"
                   f16.Button1.PerformClick()
                   f16.Button7.PerformClick()
               End Using
               ' Week 3 column 3 is still 0 and week 5 still holds the imported 7, so neither the
               ' cancelled save nor the cancelled reset changed the file.
               Assert.Equal({"0", "7"}, {Saved(3, 3, 1), Saved(5, 1, 1)})
               Using d As New Dialogs(DialogResult.Yes)
                   d.FileNames.Enqueue(Alldata)
                   f16.Button7.PerformClick()
               End Using
               ' After a confirmed reset the file starts with 初期化, followed by zero counts.
               Assert.StartsWith("初期化,0,0,", File.ReadAllText(Alldata))

               f16.TextBox1.Text = "5"
               ' Closing Form16 and reopening it from Form1's Button28 must keep the week typed in
               ' TextBox1 and its label.
               f16.Close()
               Using New Dialogs()
                   Forms.Form1.Button28.PerformClick()
               End Using
               Assert.Equal("5", Forms.Form16.TextBox1.Text)
               Assert.Equal("5週までの合計データ", Forms.Form16.Label3.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub WeekOutside0To50IsRefused()
        Ui(Sub()
               Dim f16 = OpenForm16()
               Using d As New Dialogs()
                   f16.TextBox1.Text = "3"
                   ' 51 is outside 0 to 50, so the box goes back to the last accepted 3, and the
                   ' button caption still names week 3.
                   f16.TextBox1.Text = "51"
                   Assert.Equal("3", f16.TextBox1.Text)
                   Assert.Equal("3週までの累計数表示", f16.Button2.Text)
                   d.FileNames.Enqueue(Alldata)
                   f16.Button1.PerformClick()
                   Assert.Equal("3", Saved(3, 3, 1))
                   f16.Button2.PerformClick()
                   f16.TextBox2.Text = "51"
                   ' An out-of-range week in TextBox2 is refused as well, which leaves Label3 as
                   ' Button2 set it for week 3.
                   f16.Button4.PerformClick()
                   Assert.Equal("3週までの合計データ", f16.Label3.Text)
                   f16.TextBox2.Text = "12345"
                   ' The captions are cleared so that only the message for the refused import week
                   ' is counted; that message has an empty caption.
                   d.Captions.Clear()
                   f16.TextBox3.Text = "51"
                   f16.Button9.PerformClick()
                   Assert.Equal({""}, d.Captions)
               End Using
           End Sub)
    End Sub

    <Fact>
    Public Sub ExcelImportKeepsTheOtherSavedWeeksAndAWeekSavedNextIsCounted()
        Ui(Sub()
               ' 25704 zero fields are 51 weeks (0 to 50) of 504 each. k = 504 is field 505, which
               ' Saved reads as week 1, column 1, class 1, and it is set to 4.
               WriteData(Alldata, "t," & String.Join(",", Enumerable.Range(0, 25704).Select(Function(k) If(k = 504, "4", "0"))) & ",")
               Dim f16 = OpenForm16()
               MakeOpagg()
               Using d As New Dialogs()
                   ' Two answers are queued, one for the import's save and one for the week-6
                   ' save.
                   d.FileNames.Enqueue(Alldata)
                   d.FileNames.Enqueue(Alldata)
                   f16.TextBox2.Text = "12345"
                   f16.TextBox3.Text = "5"
                   f16.Button9.PerformClick()
                   f16.TextBox1.Text = "6"
                   f16.Button1.PerformClick()
               End Using
               Assert.Equal({"4", "7"}, {Saved(1, 1, 1), Saved(5, 1, 1)})
               ' Week 6 holds the timetable's counts (数 3), not the workbook's figures (7 and blanks) the grid showed.
               Assert.Equal({"0", "3"}, {Saved(6, 1, 1), Saved(6, 3, 1)})
           End Sub)
    End Sub

    <Fact>
    Public Sub ShortAlldataLineKeepsWhatItRead()
        Ui(Sub()
               ' The line holds a label and only three counts, which land in week 0, class 1,
               ' columns 1 to 3.
               WriteData(Alldata, "2024/04/01 08:00:00,4,0,2,")
               Dim f16 = OpenForm16()
               Dim f1 = Forms.Form1
               ' A week-3 value set in memory beforehand shows whether the short load clears what
               ' it did not read.
               f1.cudata(3, 1, 1) = 9
               Using d As New Dialogs()
                   f16.Button11.PerformClick()
                   Assert.Equal({"呼込できませんでした。"}, d.Captions)
               End Using
               ' The three values that were read are kept, and week 3's 9 is left as it was.
               Assert.Equal({4, 0, 2, 9}, {f1.cudata(0, 1, 1), f1.cudata(0, 2, 1), f1.cudata(0, 3, 1), f1.cudata(3, 1, 1)})
               Assert.StartsWith("0週：OK", f16.RichTextBox1.Text)
           End Sub)
    End Sub

End Class
