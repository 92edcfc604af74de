''' <summary>
''' Form1's buttons for the absences (Form7), the views (Form8-13) and the manual swap (Form14), on
''' the school of Form1Fixture.
''' </summary>
Public Class ViewTests

    <Fact>
    Public Sub J11_AbsenceIsSavedReloadedAndRespected()
        Ui(Sub()
               Dim f1 = Start()
               f1.Button16.PerformClick()
               Dim f7 = Forms.Form7
               Assert.True(f7.Visible)
               ' Row 3 column 2 of Form7 corresponds to slot 2 of teacher 1 in cellabsence.
               Drag(f7.DataGridView1, 3, 2, 3, 2)
               f7.Button2.PerformClick()
               Assert.Equal("×", f1.cellabsence(2, 1))
               ' Yes answers Button4's question and the queued name is typed into the file dialog
               ' and saved; Form7 then closes, and reopening it shows ・ again.
               Using d As New Dialogs(DialogResult.Yes)
                   d.FileNames.Enqueue("Data/AbsenceData/absence01.txt")
                   f7.Button4.PerformClick()
               End Using
               Assert.True(f7.IsDisposed)
               f1.Button16.PerformClick()
               Assert.Equal("・", f1.cellabsence(2, 1))
               Using Answering("Data/AbsenceData/absence01.txt")
                   Forms.Form7.Button5.PerformClick()
               End Using
               Assert.Equal("×", f1.cellabsence(2, 1))
               f1.Button10.PerformClick()
               Assert.Equal({"数", "英", "国"}, {f1.cellsubject(1, 2), f1.cellsubject(2, 2), f1.cellsubject(15, 2)})
               ' データ反映 takes the cleared screen in, unsaved.
               Forms.Form7.Button1.PerformClick()
               Using New Dialogs(DialogResult.No)
                   Forms.Form7.Button7.PerformClick()
               End Using
               Assert.Equal("・", f1.cellabsence(2, 1))
           End Sub)
    End Sub

    <Fact>
    Public Sub J12_ViewsOpenFilledAfterTheAutomaticRun()
        Ui(Sub()
               Dim f1 = Start()
               f1.Button10.PerformClick()
               f1.Button17.PerformClick()
               Dim g = Forms.Form8.DataGridView1
               ' Two classes in one Form8 cell are written together and marked yellow.
               Assert.Equal({"1-1国", "1-1道1-2道"}, {g.Rows(2).Cells(2).Value, g.Rows(5).Cells(5).Value})
               Assert.Equal(Color.Yellow, g.Rows(5).Cells(5).Style.BackColor)
               ' Clicking Button17 again is expected to restore a minimized Form8.
               Forms.Form8.WindowState = FormWindowState.Minimized
               f1.Button17.PerformClick()
               Assert.Equal(FormWindowState.Normal, Forms.Form8.WindowState)
               f1.Button22.PerformClick()
               g = Forms.Form9.DataGridView1
               ' Row 2 is teacher A; columns 38 and 39 hold 8 and 3.
               Assert.Equal({"A", "8", "3"}, {g.Rows(2).Cells(1).Value, g.Rows(2).Cells(38).Value, g.Rows(2).Cells(39).Value})
               Assert.Equal("1", g.Rows(4).Cells(39).Value)
               f1.Button12.PerformClick()
               Assert.Equal({"1-2", "×"}, {Forms.Form10.DataGridView1.Rows(3).Cells(2).Value, Forms.Form10.DataGridView1.Rows(3).Cells(4).Value})
               f1.Button13.PerformClick()
               Assert.Equal("C", Forms.Form11.DataGridView1.Rows(3).Cells(2).Value)
               f1.Button21.PerformClick()
               Assert.Equal("D", Forms.Form12.DataGridView1.Rows(3).Cells(5).Value)
               f1.Button23.PerformClick()
               g = Forms.Form13.DataGridView1
               Assert.Equal({"英", "道"}, {g.Rows(3).Cells(2).Value, g.Rows(3).Cells(5).Value})
               ' Color.Empty means no style colour was set; 道 is yellow as in Form8.
               Assert.Equal({Color.Empty, Color.Yellow}, {g.Rows(3).Cells(2).Style.BackColor, g.Rows(3).Cells(5).Style.BackColor})
           End Sub)
    End Sub

    <Fact>
    Public Sub J12_Form9NoLongerShowsALessonAsLockedAfterItIsUnlocked()
        Ui(Sub()
               Dim f1 = Start()
               ' Button3 then Button4 act on the same cell; Form9 should show it light pink after
               ' the first and uncoloured after the second.
               For Each b In {f1.Button3, f1.Button4}
                   Drag(f1.DataGridView1, 2, 2, 2, 2)
                   b.PerformClick()
                   f1.Button29.PerformClick()
                   f1.Button22.PerformClick()
                   Assert.Equal(If(b Is f1.Button3, Color.LightPink, Color.Empty), Forms.Form9.DataGridView1.Rows(2).Cells(2).Style.BackColor)
                   ' Closing the shown default instance disposes it, so the next Button22 builds
                   ' Form9 anew.
                   Forms.Form9.Close()
               Next
           End Sub)
    End Sub

    <Fact>
    Public Sub J13_ManualSwapFollowsOnForm8_UndoesAndReachesForm1()
        Ui(Sub()
               Dim f1 = Start()
               f1.Button10.PerformClick()
               Type(f1, 1, 9, "国")
               f1.Button27.PerformClick()
               Dim f14 = Forms.Form14
               Assert.True(f14.Visible And Forms.Form8.Visible)
               ' A swap is a double-click on the first cell and a click on the second, both raised
               ' through the grid's protected handlers, with any message answered OK.
               Dim swap = Sub(r As Integer, c1 As Integer, c2 As Integer)
                              Raise(f14.DataGridView1, "OnCellDoubleClick", New DataGridViewCellEventArgs(c1, r))
                              Using New Dialogs()
                                  Raise(f14.DataGridView1, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(c2, r, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
                              End Using
                          End Sub
               swap(2, 3, 4)
               ' Grid column C is slot C - 1 and row 2 is class 1, so columns 3 and 4 exchange
               ' cellsubject(2, 1) and (3, 1); Form8 follows at once.
               Assert.Equal({"英", "数"}, {f1.cellsubject(2, 1), f1.cellsubject(3, 1)})
               Assert.Equal({"英", "数"}, {f14.DataGridView1.Rows(2).Cells(3).Value, f14.DataGridView1.Rows(2).Cells(4).Value})
               Assert.Equal("1-1数", Forms.Form8.DataGridView1.Rows(3).Cells(4).Value)
               ' Button2 undoes the last swap in Form1 and Form8 alike.
               f14.Button2.PerformClick()
               Assert.Equal({"数", "英"}, {f1.cellsubject(2, 1), f1.cellsubject(3, 1)})
               Assert.Equal("1-1数", Forms.Form8.DataGridView1.Rows(3).Cells(3).Value)
               ' Ten swaps can be undone, and no more: the eleventh undo does nothing.
               Dim kept = {f1.cellsubject(3, 1), f1.cellsubject(4, 1)}
               swap(2, 2, 3)
               ' Columns 4 and 5 are slots 3 and 4, which swap(2, 2, 3) leaves alone; ten swaps
               ' cancel out, ten undos reverse them, and the eleventh undo must leave those slots
               ' as kept.
               For n = 1 To 10
                   swap(2, 4, 5)
               Next
               For n = 1 To 11
                   f14.Button2.PerformClick()
               Next
               Assert.Equal(kept, {f1.cellsubject(3, 1), f1.cellsubject(4, 1)})
               ' Friday period 7 (column 36) swaps too.
               Dim fri = {f1.cellsubject(29, 1), f1.cellsubject(35, 1)}
               ' Columns 30 and 36 are slots 29 and 35.
               swap(2, 30, 36)
               Assert.Equal(fri.Reverse(), {f1.cellsubject(29, 1), f1.cellsubject(35, 1)})
               ' A class below the number of teachers swaps too.
               swap(10, 2, 3)
               Dim f8 = Forms.Form8
               ' Button1 closes Form14 and Form8; row 10's swap is expected in Form1's grid at the
               ' same row and columns.
               f14.Button1.PerformClick()
               Assert.False(f14.Visible Or f8.Visible)
               Assert.Equal({"×", "国"}, {f1.DataGridView1.Rows(10).Cells(2).Value, f1.DataGridView1.Rows(10).Cells(3).Value})
           End Sub)
    End Sub

End Class
