''' <summary>
''' Checks how Form3 reads, saves and applies basicdata.txt and how Form1's names and counts follow.
''' Basic builds a line in the file's layout; Start writes it to Data/basicdata.txt before
''' Form1.Show so that start-up reads it; Box reaches a Form3 text box by its number. Each test runs
''' in its own fresh folder through Ui, so a file written by one never reaches another.
''' </summary>
Public Class SettingsTests

    ''' <summary>
    ''' A basicdata.txt line as Button21 writes it: mode, date, then each section's marker and boxes.
    ''' Box N holds "bN" (teacher boxes 44-100 are empty) unless set holds it.
    ''' </summary>
    Friend Shared Function Basic(mode As String, Optional set1 As Dictionary(Of Integer, String) = Nothing) As String
        ' Mode and date make 2 fields, then 12 markers and 265 boxes, 279 in all; the trailing
        ' comma makes Split give 280 parts. Box 125 is in no section; the asserts read the mode
        ' back from it.
        Dim sb As New Text.StringBuilder(mode & ",2024/04/01 08:00:00,")
        For Each s In {("1年教科", 1, 23), ("学級", 101, 124), ("教員", 44, 100), ("教室", 24, 43), ("2年教科", 126, 148),
                       ("3年教科", 149, 171), ("自動固定", 172, 177), ("同教科処理", 178, 201), ("集計処理", 202, 221),
                       ("1年", 222, 236), ("2年", 237, 251), ("3年", 252, 266)}
            sb.Append(s.Item1 & ",")
            For i = s.Item2 To s.Item3
                If set1 IsNot Nothing AndAlso set1.ContainsKey(i) Then
                    sb.Append(set1(i) & ",")
                Else
                    sb.Append(If(i >= 44 And i <= 100, "", "b" & i) & ",")
                End If
            Next
        Next
        Return sb.ToString
    End Function

    ''' <summary>Starts the program with this basicdata.txt.</summary>
    Private Function Start(line As String) As Global.VBjikanwari4.Form1
        WriteData("Data/basicdata.txt", line)
        Forms.Form1.Show()
        Return Forms.Form1
    End Function

    Private Function Box(n As Integer) As Control
        Return Forms.Form3.Controls("TextBox" & n)
    End Function

    <Fact>
    Public Sub J02_StartAutoLoadsBasicdataAndButton20LoadsChosenFile()
        Ui(Sub()
               ' Teachers sit at boxes 44 and 63 with empty boxes between; teachername is expected
               ' to pack them into 1 and 2, with × after the last.
               Dim f1 = Start(Basic("AUTO", New Dictionary(Of Integer, String) From {{44, "佐藤"}, {63, "鈴木"}}))
               Assert.True(Forms.Form3.yobiok)
               Assert.Equal("b1", Box(1).Text)
               Assert.Equal("b266", Box(266).Text)
               Assert.Equal(SystemColors.ControlLightLight, f1.Button15.BackColor)
               Assert.Equal("b101", f1.DataGridView1.Rows(2).Cells(1).Value)
               ' Class N takes box 100 + N, so classname(24) is b124.
               Assert.Equal("b124", f1.classname(24))
               Assert.Equal({"佐藤", "鈴木", "×"}, {f1.teachername(1), f1.teachername(2), f1.teachername(3)})

               ' Written outside Data with mode false; loading it by Button20 still fills the
               ' boxes, box 125 included.
               WriteData("basicdata.txt", Basic("false", New Dictionary(Of Integer, String) From {{1, "国語"}}))
               Using d = Answering("basicdata.txt")
                   Forms.Form3.Button20.PerformClick()
                   Assert.Contains("確認", d.Captions)
               End Using
               Assert.Equal("国語", Box(1).Text)
               Assert.Equal("false", Box(125).Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub J03_Button21SavesBasicdataAndBackupAndLoadGivesThemBack()
        Ui(Sub()
               Dim old = Basic("AUTO")
               Start(old)
               Box(2).Text = "社会"
               Box(44).Text = "佐藤"
               Box(266).Text = "999"
               Using Answering("Data/basicdata.txt")
                   Forms.Form3.Button21.PerformClick()
               End Using
               Assert.Equal(old, File.ReadAllText("Data/basicdatabackup.txt"))
               ' Fields: 0 mode, 1 date, 2 marker, 3-25 boxes 1-23, 26 the class marker, 27-50
               ' boxes 101-124, 51 the teacher marker, 52 box 44.
               Dim saved = File.ReadAllText("Data/basicdata.txt").Split(","c)
               Assert.Equal(280, saved.Length)
               Assert.Equal({"AUTO", "1年教科", "社会", "学級", "教員", "佐藤"}, {saved(0), saved(2), saved(4), saved(26), saved(51), saved(52)})

               Box(2).Text = "x"
               Box(44).Text = ""
               Box(266).Text = ""
               ' Cancelled in the file dialog, the save leaves the file as it was.
               Using New Dialogs(DialogResult.Cancel)
                   Forms.Form3.Button21.PerformClick()
               End Using
               ' Reading the file again shows what the cancelled save left on disk.
               Forms.Form3.BasicdataRead()
               Assert.Equal({"社会", "佐藤", "999"}, {Box(2).Text, Box(44).Text, Box(266).Text})
           End Sub)
    End Sub

    <Fact>
    Public Sub J04_ApplyTakesScreenIntoForm1AndYearlyTotalsFollow()
        Ui(Sub()
               Dim f1 = Start(Basic("AUTO"))
               ' Teacher boxes split into three groups of 19 (44-62, 63-81, 82-100) and class
               ' boxes into three of 8 (101-108, 109-116, 117-124); a × class is not counted, so
               ' 108 and 116 leave 7, 7 and 8.
               For Each kv In New Dictionary(Of Integer, String) From {{101, "A組"}, {108, "×"}, {116, "×"}, {44, "佐藤"}, {45, "田中"},
                       {63, "高橋"}, {82, "鈴木"}, {172, "道"}, {178, "数T"}, {190, "数"}, {202, "国"}}
                   Box(kv.Key).Text = kv.Value
               Next
               Forms.Form3.Button1.PerformClick()
               Assert.Equal("A組", f1.DataGridView1.Rows(2).Cells(1).Value)
               Assert.Equal("A組", f1.classname(1))
               Assert.Equal({"佐藤", "田中", "高橋", "鈴木", "×"}, f1.teachername.Skip(1).Take(5).ToArray())
               Assert.Equal({2, 1, 1, 4}, {f1.num1, f1.num2, f1.num3, f1.num})
               Assert.Equal({7, 7, 8, 22}, {f1.cnum1, f1.cnum2, f1.cnum3, f1.cnum})
               ' bcontd, subjectorigin, subjectchange and kyouka take their first entries from
               ' boxes 172, 178, 190 and 202.
               Assert.Equal({"道", "数T", "数", "国"}, {f1.bcontd(1), f1.subjectorigin(1), f1.subjectchange(1), f1.kyouka(1)})

               ' The year boxes hold "bN" from the file: only the numbers count.
               Box(235).Text = "50"
               Box(222).Text = "105"
               ' Box 236 sums the numeric boxes 222 to 235: 105 + 50 = 155; once box 235 holds 5x
               ' it adds nothing and the sum is 100.
               Assert.Equal("155", Box(236).Text)
               Box(235).Text = "5x"
               Box(222).Text = "100"
               Assert.Equal("100", Box(236).Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub BasicdataRead_NotAutoChangesNothingAndShortOrEmptyLineLeavesYobiokFalse()
        Ui(Sub()
               Dim f1 = Start(Basic("false"))
               Dim f3 = Forms.Form3
               ' Mode false leaves yobiok off and the class boxes at the program's defaults (1-1
               ' for box 101), though box 125 still shows the mode.
               Assert.False(f3.yobiok)
               Assert.Equal("1-1", Box(101).Text)
               Assert.Equal("false", Box(125).Text)
               Assert.NotEqual(SystemColors.ControlLightLight, f1.Button15.BackColor)

               For Each bad In {Basic("AUTO").Substring(0, 200), ""}
                   ' The good file is read first each time, so yobiok is True just before the bad
                   ' line is read.
                   WriteData("Data/basicdata.txt", Basic("AUTO"))
                   f3.BasicdataRead()
                   Assert.True(f3.yobiok)
                   WriteData("Data/basicdata.txt", bad)
                   Using d As New Dialogs()
                       f3.BasicdataRead()
                       Assert.Equal({"呼込できませんでした。"}, d.Captions)
                   End Using
                   Assert.False(f3.yobiok)
               Next
           End Sub)
    End Sub

    <Fact>
    Public Sub Counts_TeachersPackedFromTopAndClassesNotCrossed()
        Ui(Sub()
               Dim set1 As New Dictionary(Of Integer, String) From {{44, "A"}, {45, "B"}, {46, "C"}, {82, "D"}, {83, "E"},
                   {101, "×"}, {115, "×"}, {116, "×"}}
               For i = 117 To 124
                   set1(i) = "×"
               Next
               ' Here the groups come to teachers 3, 0 and 2, and classes 7 (102-108), 6 (109-114)
               ' and 0, since 117-124 are all ×.
               Dim f1 = Start(Basic("AUTO", set1))
               Assert.Equal({3, 0, 2, 5}, {f1.num1, f1.num2, f1.num3, f1.num})
               Assert.Equal({"A", "B", "C", "D", "E", "×"}, f1.teachername.Skip(1).Take(6).ToArray())
               Assert.Equal({7, 6, 0, 13}, {f1.cnum1, f1.cnum2, f1.cnum3, f1.cnum})
           End Sub)
    End Sub

End Class
