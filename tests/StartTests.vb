''' <summary>
''' Starts the program in an empty working folder, where the missing Data/basicdata.txt raises one
''' message that Dialogs answers, then checks the timetable's headers, the class names taken from
''' Form3, the three open grade forms and the folders made.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub J01_StartOpensTimetableWithClassesAndDataFolders()
        Ui(Sub()
               Dim f1 = Forms.Form1
               Using d As New Dialogs() ' 呼込できませんでした。: no Data/basicdata.txt
                   f1.Show()
               End Using
               Dim g = f1.DataGridView1
               Assert.Equal("月", g.Rows(0).Cells(5).Value)
               Assert.Equal("金", g.Rows(0).Cells(33).Value)
               Assert.Equal("7", g.Rows(1).Cells(8).Value)
               Assert.Equal(Forms.Form3.Controls("TextBox101").Text, g.Rows(2).Cells(1).Value)
               Assert.Equal(Forms.Form3.Controls("TextBox124").Text, f1.classname(24))
               Assert.True(Forms.Form4.Visible And Forms.Form5.Visible And Forms.Form6.Visible)
               ' The paths are relative, so they are checked inside the fresh folder Ui made
               ' current.
               For Each d In {"Data/Backup", "Data/AutoBackup", "Data/ExcelCVSdata", "Data/AbsenceData", "Data/LastTime", "Data/RealTotal/CumulativeTotal", "Data/PrintImageData", "Excel"}
                   Assert.True(Directory.Exists(d), d)
               Next
           End Sub)
    End Sub

End Class
