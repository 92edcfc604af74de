Imports MiniExcelLibs

Public Class ExcelTests

    <Fact>
    Public Sub J15_Button30WritesTimetableAndButtons24And32OpenWorkbooks()
        Ui(Sub()
               Dim f1 = CountTests.StartWithTimetable()
               f1.cellsubject(35, 24) = "体"
               MiniExcel.SaveAs("Excel/Print.xlsx", {New Dictionary(Of String, Object) From {{"A", "時間割"}}}, printHeader:=False)
               Using d As New Dialogs()
                   f1.Button30.PerformClick()
                   Dim rows = MiniExcel.Query("Excel/Print.xlsx", useHeaderRow:=False).Cast(Of IDictionary(Of String, Object)).ToList()
                   Assert.Equal("時間割", rows(0)("A"))
                   ' Class r on row r + 2 (its name in B), slot c in column c + 2: C is slot 1, AK slot 35.
                   Assert.Equal({"1-1", "数T", "理", "×", "体"}, {rows(2)("B"), rows(2)("C"), rows(2)("AK"), rows(25)("B"), rows(25)("AK")})

                   d.Captions.Clear()
                   f1.Button32.PerformClick()
                   f1.Button24.PerformClick()
                   ' Print.xlsx opens with no message; the missing Opagg.xlsx gives one, as Form16's Button9 does.
                   Dim title = "開くExcelファイルを選択してください"
                   Assert.Equal({title, title, ""}, d.Captions)
                   f1.Button25.PerformClick()
                   Forms.Form16.TextBox2.Text = "12345"
                   d.Captions.Clear()
                   Forms.Form16.Button9.PerformClick()
                   Assert.Equal({""}, d.Captions)
               End Using
           End Sub)
    End Sub

End Class
