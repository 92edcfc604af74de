Imports System.Reflection

Public Class GradeTableTests

    ''' <summary>A grade file: every field cell "rR-cC", the label columns empty, and one blank at row 2, column 2 when asked.</summary>
    Private Shared Function GradeFile(Optional blank As Boolean = False) As String
        ' Builds one comma-separated line: a timestamp field, then rows 2-29 by columns 1-40, each
        ' cell followed by a comma; columns 1, 6 … 36 (c Mod 5 = 1) stay empty. The asserts map
        ' cell rR-cC to grade(group, R - 1, pos) with C = 5 × (group - 1) + 1 + pos, so r2-c2 is
        ' (1, 1, 1) and r29-c40 is (8, 28, 4).
        Dim s = "2026/04/01 08:00:00,"
        For r = 2 To 29
            For c = 1 To 40
                ' And binds tighter than Or, so only r2-c2 is blanked, and only when blank is
                ' True.
                s &= If(c Mod 5 = 1 Or (blank And r = 2 And c = 2), "", "r" & r & "-c" & c) & ","
            Next
        Next
        Return s
    End Function

    ''' <summary>Selects the rectangle and releases the mouse on the grid, as a drag ends.</summary>
    Private Shared Sub Drag(g As DataGridView, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer)
        ' Clearing first leaves exactly the rectangle selected.
        g.ClearSelection()
        For r = r1 To r2
            For c = c1 To c2
                g.Rows(r).Cells(c).Selected = True
            Next
        Next
        ' OnCellMouseUp is protected, so reflection raises it; the event names the last corner
        ' (c2, r2), where a drag's button would come up.
        g.GetType().GetMethod("OnCellMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New DataGridViewCellMouseEventArgs(c2, r2, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
    End Sub

    <Fact>
    Public Sub J05_Form4FilledFromPaletteSavedAndLoadedMinimizedAtRestart()
        Ui(Sub()
               StartProgram()
               Forms.Form4.Close()
               ' Form4 is closed first so that Button14 is seen to bring it back, filled.
               Forms.Form1.Button14.PerformClick()
               Dim f4 = Forms.Form4, g = f4.DataGridView1
               Assert.True(f4.Visible)
               Assert.Equal(Forms.Form3.Controls("TextBox101").Text, g.Rows(0).Cells(2).Value)
               Assert.Equal("教師2", g.Rows(1).Cells(40).Value)
               Assert.Equal({Forms.Form3.Controls("TextBox1").Text, "×", Forms.Form3.Controls("TextBox101").Text, Forms.Form3.Controls("TextBox24").Text, "×"},
                            {f4.Button1.Text, f4.Button24.Text, f4.Button25.Text, f4.Button33.Text, f4.Button40.Text})

               ' Row 2 columns 2-5 are filled three ways: Button1 alone, TextBox1 with Button97,
               ' and TextBox15 with Button111 on a two-cell selection, which shows GroupBox1; the
               ' asserts below expect 国, 理1, T, T there.
               Drag(g, 2, 2, 2, 2)
               f4.Button1.PerformClick()
               Drag(g, 2, 3, 2, 3)
               f4.TextBox1.Text = "理1"
               f4.Button97.PerformClick()
               Drag(g, 2, 4, 2, 5)
               Assert.True(f4.GroupBox1.Visible)
               f4.TextBox15.Text = "T"
               f4.Button111.PerformClick()
               f4.Button112.PerformClick()
               ' Pasting the pair T, T copied by Button112 into the grid's last cell is expected
               ' to leave T at row 29 column 40.
               Drag(g, 29, 40, 29, 40)
               f4.Button113.PerformClick()
               ' A selection reaching row 1 is expected to be dropped outright and to hide
               ' GroupBox1.
               Drag(g, 1, 2, 2, 2)
               Assert.False(f4.GroupBox1.Visible)
               Assert.Equal(0, g.SelectedCells.Count)

               Drag(g, 2, 2, 2, 5)
               f4.Button112.PerformClick()
               Drag(g, 3, 7, 3, 7)
               f4.Button113.PerformClick()
               g.ClearSelection()
               For r = 2 To 29
                   For c = 1 To 40
                       ' & "" turns an unset Nothing value into an empty string so it counts as
                       ' empty; label columns are skipped. Button24, whose text is ×, then fills
                       ' these cells, hence × at row 29 column 39.
                       If c Mod 5 <> 1 And g.Rows(r).Cells(c).Value & "" = "" Then g.Rows(r).Cells(c).Selected = True
                   Next
               Next
               f4.Button24.PerformClick()
               f4.TextBox16.Text = "grade1-base.txt"
               Using d As New Dialogs()
                   f4.Button114.PerformClick()
               End Using
               Assert.Equal({"国", "理1", "T", "T"}, {g.Rows(3).Cells(7).Value, g.Rows(3).Cells(8).Value, g.Rows(3).Cells(9).Value, g.Rows(3).Cells(10).Value})
               Assert.Equal({"×", "T"}, {g.Rows(29).Cells(39).Value, g.Rows(29).Cells(40).Value})
               ' Row 3 column 8 is group 2, row index 2, position 2.
               Assert.Equal("理1", Forms.Form1.grade1(2, 2, 2))
               Assert.True(Forms.Form1.yobiokf4)

               ' CloseAll keeps the working folder, so the second start reads the file just saved.
               CloseAll()
               StartProgram()
               ' Form1_Load minimizes a form whose yobiok is set (Xvfb has no window manager to show it).
               Assert.True(Forms.Form4.yobiok And Not Forms.Form5.yobiok)
               Assert.Equal("T", Forms.Form4.DataGridView1.Rows(2).Cells(5).Value)
               Assert.Equal({"国", "理1", "T", "×", "T"}, {Forms.Form1.grade1(1, 1, 1), Forms.Form1.grade1(1, 1, 2), Forms.Form1.grade1(1, 1, 3), Forms.Form1.grade1(8, 28, 3), Forms.Form1.grade1(8, 28, 4)})
           End Sub)
    End Sub

    <Fact>
    Public Sub 空白確認_BlankCellSaysSoAndLeavesGrade2Until115Reloads()
        Ui(Sub()
               WriteData("Data/grade2-base.txt", GradeFile())
               StartProgram()
               Forms.Form5.Close()
               Forms.Form1.Button18.PerformClick()
               Dim f5 = Forms.Form5, g = f5.DataGridView1
               Assert.True(f5.Visible And f5.yobiok And Forms.Form1.yobiokf5)
               Assert.Equal({"r2-c2", "r29-c40"}, {Forms.Form1.grade2(1, 1, 1), Forms.Form1.grade2(8, 28, 4)})
               Assert.Equal(Forms.Form3.Controls("TextBox109").Text, f5.Button25.Text)

               ' With one edit and one blank, Button116 is expected to show one 確認 message and
               ' leave grade2 as it was: (3, 4, 2) still holds r5-c13.
               g.Rows(5).Cells(13).Value = "新"
               g.Rows(2).Cells(2).Value = ""
               Using d As New Dialogs()
                   f5.Button116.PerformClick()
                   Assert.Equal({"確認"}, d.Captions)
               End Using
               Assert.Equal("r5-c13", Forms.Form1.grade2(3, 4, 2))

               f5.TextBox16.Text = "grade2-base.txt"
               ' Button115 reloads the named file into the grid, dropping both edits, so the next
               ' Button116 has a complete table to apply.
               f5.Button115.PerformClick()
               Using d As New Dialogs()
                   f5.Button116.PerformClick()
               End Using
               Assert.Equal({"r2-c2", "r5-c13"}, {Forms.Form1.grade2(1, 1, 1), Forms.Form1.grade2(3, 4, 2)})
           End Sub)
    End Sub

    <Fact>
    Public Sub StartUp_AppliesCompleteFilesOnlyAndPanelTurnsBlueWhenAllThreeAre()
        Ui(Sub()
               WriteData("Data/grade1-base.txt", GradeFile())
               WriteData("Data/grade2-base.txt", GradeFile())
               ' Only grade3's file has the blank: Form5 is applied at start, while Form6 shows
               ' the file but grade3 stays unset and GroupBox2 is not light blue.
               WriteData("Data/grade3-base.txt", GradeFile(blank:=True))
               StartProgram()
               Assert.True(Forms.Form5.yobiok)
               Forms.Form6.Close()
               Forms.Form1.Button19.PerformClick()
               Dim f6 = Forms.Form6
               Assert.True(f6.Visible)
               Assert.False(f6.yobiok Or Forms.Form1.yobiokf6)
               Assert.Equal("r3-c2", f6.DataGridView1.Rows(3).Cells(2).Value)
               Assert.Null(Forms.Form1.grade3(1, 2, 1))
               Assert.NotEqual(Color.LightBlue, Forms.Form1.GroupBox2.BackColor)

               ' Filling the one blank lets Button116 apply grade3; with all three applied
               ' GroupBox2 turns light blue.
               f6.DataGridView1.Rows(2).Cells(2).Value = "×"
               Using d As New Dialogs()
                   f6.Button116.PerformClick()
               End Using
               Assert.Equal({"×", "r29-c40"}, {Forms.Form1.grade3(1, 1, 1), Forms.Form1.grade3(8, 28, 4)})
               Assert.Equal(Color.LightBlue, Forms.Form1.GroupBox2.BackColor)
           End Sub)
    End Sub

    <Fact>
    Public Sub J05_Form5And6PalettesNameTheirGradesSubjects()
        Ui(Sub()
               ' The texts show Form5's ButtonN reading box 125 + N (1 → b126, 21 → 職 in box 146)
               ' and Form6's reading box 148 + N (1 → b149, 23 → b171).
               WriteData("Data/basicdata.txt", SettingsTests.Basic("AUTO", New Dictionary(Of Integer, String) From {{146, "職"}}))
               StartProgram()
               Forms.Form5.Close()
               Forms.Form6.Close()
               Forms.Form1.Button18.PerformClick()
               Forms.Form1.Button19.PerformClick()
               Assert.Equal({"b1", "b126", "職", "b149", "b171"}, {Forms.Form4.Button1.Text, Forms.Form5.Button1.Text, Forms.Form5.Button21.Text, Forms.Form6.Button1.Text, Forms.Form6.Button23.Text})
           End Sub)
    End Sub

End Class
