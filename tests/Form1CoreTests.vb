Imports System.Reflection

''' <summary>
''' A small school as the program holds it once Form3 (反映実行) and Form4 (データ反映) have handed it
''' on: teachers A-E, classes 1-1 and 1-2 with 国 (A), 数 and 数T (B), 英 (C), 道 (D); every other
''' cell is a locked ×. Teacher A has 国 in both classes on Monday period 1 (slot 1), D has 道 in both
''' on slot 4 (a fixed subject). 1-2 has no 国 on Wednesday or Thursday, 1-1 has 国 every day.
''' </summary>
Friend Module Form1Fixture

    ''' <summary>
    ''' There is one string per class, with five days split by commas and one character per period.
    ''' Start pads a day shorter than seven periods with ×, so class 2's Monday 国英×道 leaves slots 5
    ''' to 7 as ×.
    ''' </summary>
    Private ReadOnly Week As String() = {"国数英道,数英国,英数国,国英数,数国英", "国英×道,英国数,数英,英数,国英数"}

    ''' <summary>
    ''' Builds the small school directly in Form1's arrays and grid, without running Form3 or Form4.
    ''' </summary>
    Friend Function Start() As VBjikanwari4.Form1
        Dim f1 = StartProgram()
        Dim names = {"A", "B", "C", "D", "E"}
        For n = 1 To 5
            f1.teachername(n) = names(n - 1)
        Next
        ' Form3.num is kept equal to Form1.num.
        f1.num = 5 : f1.num1 = 2 : f1.num2 = 2 : f1.num3 = 1 : Forms.Form3.num = 5
        Dim fixedSubjects = {"道", "学", "総", "体", "×", "×"}
        ' 道 is the first of these fixed subjects, which is what makes D's 道 on slot 4 a fixed
        ' lesson.
        For k = 1 To 6
            f1.bcontd(k) = fixedSubjects(k - 1)
        Next
        ' Each origin counts as its change, so 数T counts as 数 and 国T counts as 国.
        f1.subjectorigin(1) = "数T" : f1.subjectchange(1) = "数"
        f1.subjectorigin(2) = "国T" : f1.subjectchange(2) = "国"
        ' Each entry is a subject followed by its one-letter teacher: 数TB is 数T taught by B.
        Dim lessons = {"国A", "数B", "英C", "道D", "数TB", "国TE"}
        For c = 1 To 2
            For e = 1 To 28
                ' Entries 7 to 28 become ××, which is subject × with teacher ×.
                Dim l = If(e <= 6, lessons(e - 1), "××")
                f1.grade1(c, e, 1) = l.Substring(0, l.Length - 1)
                f1.grade1(c, e, 2) = If(e <= 6, f1.classname(c), "×")
                ' Both teacher fields get the same letter, so no lesson has a separate second
                ' teacher unless a test sets one.
                f1.grade1(c, e, 3) = l.Substring(l.Length - 1)
                f1.grade1(c, e, 4) = l.Substring(l.Length - 1)
            Next
        Next
        For r = 1 To 24
            For s = 1 To 35
                ' Slot s is day (s - 1) \ 7 and period (s - 1) Mod 7. Slot 10 is day 1, period 2,
                ' which is 国 in class 1's 数英国. Classes 3 to 24 get an empty day, so all their
                ' slots are ×.
                Dim day = If(r <= 2, Week(r - 1).Split(","c)((s - 1) \ 7), "")
                Type(f1, s, r, If((s - 1) Mod 7 < day.Length, day.Substring((s - 1) Mod 7, 1), "×"))
            Next
        Next
        Return f1
    End Function

    ''' <summary>Types subject into slot s of class r; a × is locked, as Form2's × places it.</summary>
    Friend Sub Type(f1 As VBjikanwari4.Form1, s As Integer, r As Integer, subject As String)
        ' Class r, slot s is in grid row r + 1, cell s + 1, the same mapping that Back and the
        ' drags use.
        f1.DataGridView1.Rows(r + 1).Cells(s + 1).Value = subject
        ' cellcolor 3 marks a locked cell, and any other subject is left unlocked (0).
        f1.cellcolor(s, r) = If(subject = "×", 3, 0)
        f1.DataGridView1.Rows(r + 1).Cells(s + 1).Style.ForeColor = If(subject = "×", Color.Red, Color.Black)
    End Sub

    ''' <summary>Presses the mouse on one cell of grid and releases it on another.</summary>
    Friend Sub Drag(grid As DataGridView, c1 As Integer, r1 As Integer, c2 As Integer, r2 As Integer)
        ' The grid's cell events are raised directly with column and row indexes (slot + 1, class
        ' + 1), so no real mouse or screen layout is needed.
        Dim m = New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
        Raise(grid, "OnCellMouseDown", New DataGridViewCellMouseEventArgs(c1, r1, 0, 0, m))
        Raise(grid, "OnCellMouseUp", New DataGridViewCellMouseEventArgs(c2, r2, 0, 0, m))
    End Sub

    Friend Sub Raise(target As Object, method As String, e As EventArgs)
        ' The On... methods are protected, so reflection looks for the non-public instance method
        ' whose only parameter is exactly e's type. If none matches, GetMethod gives Nothing and
        ' the Invoke fails.
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    Friend Function Back(f1 As VBjikanwari4.Form1, s As Integer, r As Integer) As Color
        Return f1.DataGridView1.Rows(r + 1).Cells(s + 1).Style.BackColor
    End Function

    ''' <summary>Answers the next file dialog with name, and every other modal window with OK.</summary>
    Friend Function Answering(name As String) As Dialogs
        ' The function's name serves as its result variable, so the queued name goes out with the
        ' returned Dialogs.
        Answering = New Dialogs()
        Answering.FileNames.Enqueue(name)
    End Function

End Module

Public Class Form1CoreTests

    <Fact>
    Public Sub J06_PalettePlacesBlocksAndLocksSubjects()
        Ui(Sub()
               Dim f1 = Start()
               f1.Button2.PerformClick()
               Dim f2 = Forms.Form2
               Assert.True(f2.Visible)
               ' Dragging from column 2 to 3 on row 2 selects slots 1 and 2 of class 1, which
               ' Button3 fills with 数.
               Drag(f1.DataGridView1, 2, 2, 3, 2)
               f2.Button3.PerformClick()
               Assert.Equal({"数", "数"}, {f1.cellsubject(1, 1), f1.DataGridView1.Rows(2).Cells(3).Value})
               Assert.Equal(0, f1.cellcolor(2, 1))
               ' A single cell, class 2 slot 3, gets the palette's ×, which is locked (3) and red.
               Drag(f1.DataGridView1, 4, 3, 4, 3)
               f2.Button24.PerformClick()
               Assert.Equal("×", f1.cellsubject(3, 2))
               Assert.Equal(3, f1.cellcolor(3, 2))
               Assert.Equal(Color.Red, f1.DataGridView1.Rows(3).Cells(4).Style.ForeColor)
               f2.TextBox1.Text = "数"
               ' Button26 locks the 数 cells, including both that were just placed, and Button27
               ' unlocks them.
               f2.Button26.PerformClick()
               Assert.Equal({3, 3}, {f1.cellcolor(1, 1), f1.cellcolor(2, 1)})
               Assert.Equal(Color.Red, f1.DataGridView1.Rows(2).Cells(2).Style.ForeColor)
               f2.Button27.PerformClick()
               Assert.Equal({0, 0}, {f1.cellcolor(1, 1), f1.cellcolor(2, 1)})
           End Sub)
    End Sub

    <Fact>
    Public Sub J07_EditPanelSetsLocksAndUnlocks()
        Ui(Sub()
               Dim f1 = Start()
               ' Dragging from right to left still selects slots 1 and 2 of class 1 and brings up
               ' the edit panel.
               Drag(f1.DataGridView1, 3, 2, 2, 2)
               Assert.True(f1.GroupBox1.Visible)
               f1.TextBox1.Text = "英"
               f1.Button1.PerformClick()
               Assert.Equal({"英", "英"}, {f1.cellsubject(1, 1), f1.cellsubject(2, 1)})
               f1.Button3.PerformClick()
               Assert.Equal({3, 3}, {f1.cellcolor(1, 1), f1.cellcolor(2, 1)})
               ' With only slot 1 selected, Button4 unlocks that cell and leaves slot 2 locked.
               Drag(f1.DataGridView1, 2, 2, 2, 2)
               f1.Button4.PerformClick()
               Assert.Equal({0, 3}, {f1.cellcolor(1, 1), f1.cellcolor(2, 1)})
               Drag(f1.DataGridView1, 2, 2, 2, 2)
               ' A mouse move over the form itself hides the panel and clears the grid's
               ' selection.
               Raise(f1, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0))
               Assert.False(f1.GroupBox1.Visible)
               Assert.Equal(0, f1.DataGridView1.SelectedCells.Count)
           End Sub)
    End Sub

    <Fact>
    Public Sub Undo_PutsBackSubjectsAndLocksOfTheKeptRange()
        Ui(Sub()
               Dim f1 = Start()
               f1.Button20.PerformClick()
               ' Before 国 is set over them, slots 3 and 4 of class 2 hold a locked × and the fixed
               ' 道.
               Drag(f1.DataGridView1, 4, 3, 5, 3)
               f1.TextBox1.Text = "国"
               f1.Button1.PerformClick()
               Assert.Equal({"国", "国"}, {f1.cellsubject(3, 2), f1.cellsubject(4, 2)})
               Assert.True(f1.Button26.Visible)
               ' Another cell is selected before the undo, yet Button26 restores the range kept at
               ' the edit, including its lock and red colour, and leaves class 1 unchanged.
               Drag(f1.DataGridView1, 2, 2, 2, 2)
               f1.Button26.PerformClick()
               Assert.Equal({"×", "道"}, {f1.cellsubject(3, 2), f1.cellsubject(4, 2)})
               Assert.Equal({"×", "道"}, {f1.DataGridView1.Rows(3).Cells(4).Value, f1.DataGridView1.Rows(3).Cells(5).Value})
               Assert.Equal({3, 0}, {f1.cellcolor(3, 2), f1.cellcolor(4, 2)})
               Assert.Equal(Color.Red, f1.DataGridView1.Rows(3).Cells(4).Style.ForeColor)
               Assert.Equal("国", f1.cellsubject(1, 1))
               Assert.False(f1.Button26.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub J08_SaveClearAndLoadBackupAndPrintData()
        Ui(Sub()
               Dim f1 = Start()
               Using Answering("Data/Backup/b1.txt")
                   f1.Button6.PerformClick()
               End Using
               Using Answering("Data/ExcelCVSdata/p1.txt")
                   f1.Button31.PerformClick()
               End Using
               ' The backup and the print data agree in every field except the first.
               Dim saved = File.ReadAllText("Data/Backup/b1.txt").Split(","c)
               Assert.Equal(1682, saved.Length)
               Assert.Equal(saved.Skip(1), File.ReadAllText("Data/ExcelCVSdata/p1.txt").Split(","c).Skip(1))
               ' Button8 empties the grid; the load then restores subjects, locks and the recount.
               f1.Button8.PerformClick()
               Assert.Equal("", f1.DataGridView1.Rows(3).Cells(2).Value)
               Using d = Answering("Data/Backup/b1.txt")
                   f1.Button7.PerformClick()
                   Assert.Contains("確認", d.Captions)
               End Using
               Assert.Equal({"国", "国"}, {f1.cellsubject(1, 2), f1.DataGridView1.Rows(3).Cells(2).Value})
               Assert.Equal(3, f1.cellcolor(5, 1))
               ' Teacher A has 国 in both classes on slot 1, so the clash is listed and class 2's
               ' cell turns yellow. A's rank of 3 comes from the totals checked in the Rank test.
               Assert.Equal("1-1国1-2国", f1.cellteachersubject(1, 1))
               Assert.Equal(Color.Yellow, Back(f1, 1, 2))
               Assert.Equal(3, f1.teacherhoursnum(1))
               f1.Button8.PerformClick()
               Using Answering("Data/ExcelCVSdata/p1.txt")
                   f1.Button11.PerformClick()
               End Using
               Assert.Equal({"国", "A"}, {f1.cellsubject(1, 2), f1.cellteach1(1, 2)})
               ' Slot 29 is Friday period 1, where only 1-2 has 国 (1-1 has 数), so A's entry lists
               ' one class.
               Assert.Equal("1-2国", f1.cellteachersubject(29, 1))
           End Sub)
    End Sub

    <Fact>
    Public Sub J09_InputChecksMarkMistakesAndRecount()
        Ui(Sub()
               Dim f1 = Start()
               ' 理 is not one of class 1's lessons, so the check marks it orange and Button35
               ' reports 入力ミス.
               Type(f1, 2, 1, "理")
               f1.Button9.PerformClick()
               Assert.Equal(Color.Orange, Back(f1, 2, 1))
               Using d As New Dialogs()
                   f1.Button35.PerformClick()
                   Assert.Equal({"入力ミス"}, d.Captions)
               End Using
               Type(f1, 2, 1, "数")
               ' Once 数 is back, Button20 clears the mark and fills in teacher B for the cell.
               f1.Button20.PerformClick()
               Assert.Equal(Color.Empty, Back(f1, 2, 1))
               Assert.Equal("B", f1.cellteach1(2, 1))
               f1.Button29.PerformClick()
               ' On slot 2, B teaches only 1-1's 数. On slot 1, A's 国 still clashes and turns
               ' yellow.
               Assert.Equal("1-1数", f1.cellteachersubject(2, 2))
               Assert.Equal(Color.Yellow, Back(f1, 1, 1))
               ' Swapping class 2's Monday 国 and 英 ends A's clash. The fixed 道 on slot 4 still
               ' clashes for D and stays yellow.
               Type(f1, 1, 2, "英")
               Type(f1, 2, 2, "国")
               Using d As New Dialogs()
                   f1.Button35.PerformClick()
                   Assert.Empty(d.Captions)
               End Using
               Assert.Equal({Color.Empty, Color.Yellow}, {Back(f1, 1, 1), Back(f1, 4, 2)})
           End Sub)
    End Sub

    <Fact>
    Public Sub J09_ClashCheckShowsTheTimetableAsItStandsAndKeepsMistakeMarks()
        Ui(Sub()
               Dim f1 = Start()
               ' Teacher E becomes the second teacher of 1-1's 数T, and the two grade3 rows give B
               ' 数 in two more classes.
               f1.grade1(1, 5, 4) = "E"
               For c = 1 To 8 Step 7
                   f1.grade3(c, 1, 1) = "数" : f1.grade3(c, 1, 3) = "B" : f1.grade3(c, 1, 4) = "B"
               Next
               ' 理 in class 1 slot 5 is an input mistake, checked alongside the clashes that
               ' follow.
               Type(f1, 5, 1, "理")
               ' E is 1-1 数T's second teacher and 1-2 国T's teacher on 金4; B has 3-1 and 3-8 on 火4.
               Type(f1, 32, 1, "数T") : Type(f1, 32, 2, "国T") : Type(f1, 11, 17, "数") : Type(f1, 11, 24, "数")
               Using New Dialogs()
                   f1.Button35.PerformClick()
               End Using
               ' Button35 marks the mistake orange and the three teacher clashes yellow, and the
               ' recount by Button29 keeps the yellow.
               Assert.Equal({Color.Orange, Color.Yellow, Color.Yellow, Color.Yellow}, {Back(f1, 5, 1), Back(f1, 32, 1), Back(f1, 32, 2), Back(f1, 11, 24)})
               f1.Button29.PerformClick()
               Assert.Equal(Color.Yellow, Back(f1, 11, 24))
               ' 教科設定 with 常時重複確認: 1-2 月2 becomes 数 (B) beside 1-1's 数.
               Drag(f1.DataGridView1, 3, 3, 3, 3)
               f1.TextBox1.Text = "数"
               ' With CheckBox2 set, the clash between the two 数 on slot 2 shows at once, while
               ' the orange mistake mark stays.
               f1.CheckBox2.Checked = True
               Using New Dialogs()
                   f1.Button1.PerformClick()
               End Using
               Assert.Equal({Color.Yellow, Color.Yellow, Color.Orange}, {Back(f1, 2, 1), Back(f1, 2, 2), Back(f1, 5, 1)})
           End Sub)
    End Sub

    <Fact>
    Public Sub J10_AutomaticMovesTheClashingLessonAndKeepsFixedCells()
        Ui(Sub()
               Dim f1 = Start()
               f1.Button10.PerformClick()
               ' 1-2's 国 on Monday period 1 clashes with 1-1's; the first lesson that fits is Monday's own 英.
               Assert.Equal({"英", "国", "数"}, {f1.cellsubject(1, 2), f1.cellsubject(2, 2), f1.cellsubject(15, 2)})
               ' Fixed 道 and the locked × are not moved, class 1 is untouched, and the grid shows
               ' the swap.
               Assert.Equal({"国", "数", "道", "道", "×"}, {f1.cellsubject(1, 1), f1.cellsubject(2, 1), f1.cellsubject(4, 1), f1.cellsubject(4, 2), f1.cellsubject(3, 2)})
               Assert.Equal({"英", "国"}, {f1.DataGridView1.Rows(3).Cells(2).Value, f1.DataGridView1.Rows(3).Cells(3).Value})
               ' Only D's fixed clash on slot 4 stays yellow.
               Assert.Equal({Color.Empty, Color.Yellow}, {Back(f1, 1, 2), Back(f1, 4, 2)})
               Assert.Equal("1-1国", f1.cellteachersubject(1, 1))
               ' Each automatic run writes a numbered backup: 01 for the first run and 02 for the
               ' run from Button36.
               Assert.True(File.Exists("Data/AutoBackup/AutoBackup01.txt"))
               Assert.True(f1.Button27.Visible And f1.Button36.Visible)
               f1.Button36.PerformClick()
               ' The second run finds nothing to move.
               Assert.Equal({"英", "国"}, {f1.cellsubject(1, 2), f1.cellsubject(2, 2)})
               Assert.True(File.Exists("Data/AutoBackup/AutoBackup02.txt"))
           End Sub)
    End Sub

    <Fact>
    Public Sub J17_CloseEndsTheProgram()
        Ui(Sub()
               Dim f1 = Start()
               f1.Button33.PerformClick()
               Assert.True(f1.IsDisposed)
           End Sub)
    End Sub

    <Fact>
    Public Sub Survey_MarksOnlySubjectsOutsideTheClass_AndStopsTheAutomaticRun()
        Ui(Sub()
               Dim f1 = Start()
               ' 数T is one of class 2's lessons and an empty cell is not a mistake, so only 国 in
               ' class 3, whose lessons are all ×, turns orange.
               Type(f1, 3, 2, "数T")
               Type(f1, 1, 3, "国")
               Type(f1, 2, 3, "")
               f1.Button9.PerformClick()
               Assert.Equal(Color.Orange, Back(f1, 1, 3))
               Assert.Equal({Color.Empty, Color.Empty, Color.Empty}, {Back(f1, 3, 2), Back(f1, 2, 3), Back(f1, 5, 1)})
               ' cellvalue holds 数T counted as its pair, 数.
               Assert.Equal({"数", "国"}, {f1.cellvalue(3, 2), f1.cellvalue(1, 2)})
               Using d As New Dialogs()
                   ' With a mistake in the grid, the automatic run only reports 入力ミス: nothing
                   ' moves and Button27 stays hidden.
                   f1.Button10.PerformClick()
                   Assert.Equal({"入力ミス"}, d.Captions)
               End Using
               Assert.Equal("国", f1.cellsubject(1, 2))
               Assert.False(f1.Button27.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub Automatic_RespectsAbsencesAndTheDaysSubjects_AndCountsASubjectAsItsPair()
        Ui(Sub()
               Dim f1 = Start()
               ' cellabsence takes a slot and a teacher: here A (teacher 1) may not teach on slots
               ' 2 and 15.
               f1.cellabsence(2, 1) = "×"
               f1.cellabsence(15, 1) = "×"
               f1.Button10.PerformClick()
               ' A may not teach on Monday period 2 or Wednesday period 1, and Monday already has 英, so 国 goes to Thursday.
               Assert.Equal({"数", "英", "英", "国"}, {f1.cellsubject(1, 2), f1.cellsubject(2, 2), f1.cellsubject(16, 2), f1.cellsubject(23, 2)})
           End Sub)
        Ui(Sub()
               Dim f1 = Start()
               ' B and C (teachers 2 and 3) are absent on slot 1.
               f1.cellabsence(1, 2) = "×"
               f1.cellabsence(1, 3) = "×"
               f1.Button10.PerformClick()
               ' B and C, the teachers of every lesson that 国 could swap with, may not teach on Monday period 1.
               Assert.Equal({"国", "数", "数"}, {f1.cellsubject(1, 2), f1.cellsubject(15, 2), f1.cellsubject(23, 2)})
           End Sub)
        Ui(Sub()
               Dim f1 = Start()
               f1.cellabsence(2, 1) = "×"
               ' 国T typed into class 2's Wednesday period 3 (slot 17) counts as a 国 on that day.
               Type(f1, 17, 2, "国T")
               f1.Button10.PerformClick()
               ' 国T counts as 国, so 国 no longer goes to Wednesday.
               Assert.Equal({"数", "英", "国T"}, {f1.cellsubject(15, 2), f1.cellsubject(16, 2), f1.cellsubject(17, 2)})
               ' Whatever moved, the two classes no longer share a teacher on slot 1.
               Assert.NotEqual(f1.cellteach1(1, 1), f1.cellteach1(1, 2))
           End Sub)
    End Sub

    <Fact>
    Public Sub SecondTeachersClash_IsColouredByTheRecount_AndRepairedInsideItsDay()
        Ui(Sub()
               Dim f1 = Start()
               ' 1-1's 国 is A with D, 1-2's is E with D: only the second teacher clashes on Monday period 1.
               f1.grade1(1, 1, 4) = "D" : f1.grade1(2, 1, 3) = "E" : f1.grade1(2, 1, 4) = "D"
               f1.Button29.PerformClick()
               Assert.Equal({Color.Yellow, Color.Yellow}, {Back(f1, 1, 1), Back(f1, 1, 2)})
               ' E may not teach on Wednesday period 1 or Thursday period 2, and 1-1 has 国 every day.
               f1.cellabsence(15, 5) = "×"
               f1.cellabsence(23, 5) = "×"
               f1.Button10.PerformClick()
               ' The moves stay within Monday: 1-1's 国数英 becomes 英数国, and 1-2 keeps its 国 with no
               ' yellow left.
               Assert.Equal({"英", "数", "国", "国"}, {f1.cellsubject(1, 1), f1.cellsubject(2, 1), f1.cellsubject(3, 1), f1.cellsubject(1, 2)})
               Assert.Equal(Color.Empty, Back(f1, 1, 2))
           End Sub)
    End Sub

    <Fact>
    Public Sub Automatic_LeavesALessonThatCannotMoveAndShowsTheClash()
        Ui(Sub()
               Dim f1 = Start()
               ' A may teach only on slot 1, so no swap can move the clashing 国 anywhere.
               For s = 2 To 35
                   f1.cellabsence(s, 1) = "×"
               Next
               f1.Button10.PerformClick()
               Assert.Equal({"国", "国"}, {f1.cellsubject(1, 1), f1.cellsubject(1, 2)})
               ' cellteacherpieses(1, 1) is 2, matching A's two lessons on slot 1.
               Assert.Equal(2, f1.cellteacherpieses(1, 1))
               Assert.Equal({Color.Yellow, Color.Yellow}, {Back(f1, 1, 1), Back(f1, 1, 2)})
               Assert.Equal("1-1国1-2国", f1.cellteachersubject(1, 1))
           End Sub)
    End Sub

    <Fact>
    Public Sub Rank_IsEachTeachersPlaceAmongTheDistinctTotals()
        Ui(Sub()
               Dim f1 = Start()
               f1.Button29.PerformClick()
               ' A has 国 5 times in 1-1 and 3 times in 1-2 (8), B has 数 5 and 4 times (9), C has 英
               ' 5 and 5 times (10), D has 道 twice and E has none. Ranking from the largest total
               ' gives C 1, B 2, A 3, D 4, E 5.
               Assert.Equal({8, 9, 10, 2, 0}, f1.teacherhours.Skip(1).Take(5))
               Assert.Equal({3, 2, 1, 4, 5}, f1.teacherhoursnum.Skip(1).Take(5))
           End Sub)
    End Sub

End Class
