' Resolves same-slot teacher clashes in the timetable grids, and wires the buttons that show
' Form16 and move the timetable into and out of Excel books. 教師重複処理 makes three passes over the
' shared grids cellvalue, cellteach1, cellteach2, cellcolor and cellabsence. Their first index
' runs 1 to 35 as 5 groups of 7, and their second index runs 1 to 24. Each pass finds a cell whose
' teacher is repeated in another column of the same row, then calls Changetwo with that row, the
' column and the first target row that passes its checks. The Excel handlers all open their book
' through Excelブック呼込, which shuts Excel down when the chosen file is missing. Button30 writes
' classname and cellsubject into Print.xlsx and then quits Excel, while Button24 and Button32
' leave the opened book on screen.
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each pass walks every row (g-1)*7+NOWG, so g=2 and NOWG=3 give row 10. For each column k it
    ''' checks every other column i of that row. The three passes differ only in the teacher test
    ''' that flags column i, and they run in a fixed order. A flagged cell is skipped when its value
    ''' is one of bcontd(1) to bcontd(6), 集 or ×, or when its cellcolor is 3.
    ''' </summary>
    Sub 教師重複処理()
        Dim a As Integer = 0
        For g = 1 To 5 Step 1
            For NOWG = 1 To 7 Step 1
                For k = 1 To 24 Step 1
                    ' a is reset for each k, so each pass makes at most one Changetwo call per row
                    ' and column k. After a is set, later i and i2 iterations still evaluate their
                    ' tests, but every k2 loop exits at once.
                    a = 0
                    For i = 1 To 24 Step 1
                        ' Pass one's clash test compares column k's cellteach1 with column i's
                        ' cellteach2 in the same row, and k <> i keeps a column from matching
                        ' itself. Only column i's cell is handed to Changetwo; column k is never
                        ' moved here.
                        If cellteach1((g - 1) * 7 + NOWG, k) = cellteach2((g - 1) * 7 + NOWG, i) And k <> i And cellvalue((g - 1) * 7 + NOWG, i) <> bcontd(4) And cellvalue((g - 1) * 7 + NOWG, i) <> bcontd(1) And cellvalue((g - 1) * 7 + NOWG, i) <> bcontd(2) And cellvalue((g - 1) * 7 + NOWG, i) <> bcontd(3) And cellvalue((g - 1) * 7 + NOWG, i) <> "集" And cellvalue((g - 1) * 7 + NOWG, i) <> bcontd(5) And cellvalue((g - 1) * 7 + NOWG, i) <> "×" And cellvalue((g - 1) * 7 + NOWG, i) <> bcontd(6) And cellcolor((g - 1) * 7 + NOWG, i) <> 3 Then
                            ' i2 picks the group that may receive column i's cell. i2 = g is
                            ' allowed, so targets inside the source's own group are searched as
                            ' well.
                            For i2 = 1 To 5 Step 1
                                Dim a2 As Integer = 0
                                ' a2 counts how often column i's source value already appears in
                                ' group i2, and any nonzero count skips that whole group. For i2 =
                                ' g the test is always false, so a2 stays 0 and the source group
                                ' is always searched.
                                For k2 = 1 To 7 Step 1
                                    If cellvalue((g - 1) * 7 + NOWG, i) = cellvalue((i2 - 1) * 7 + k2, i) And i2 <> g Then
                                        a2 += 1
                                    End If
                                Next k2

                                If a2 = 0 Then
                                    For k2 = 1 To 7 Step 1
                                        ' This check runs before any work on the next k2, so a
                                        ' call already made for this k stops every further target,
                                        ' including targets in later i2 groups.
                                        If a = 1 Then
                                            Exit For
                                        End If
                                        ' a1 is the 1-based position in teachername(1..num) of the
                                        ' source cell's cellteach1. It stays 0 when no name
                                        ' matches or num is 0. It is used as the cellabsence
                                        ' column at the target row.
                                        Dim a1 As Integer = 0
                                        For cou = 1 To num Step 1
                                            If cellteach1((g - 1) * 7 + NOWG, i) = teachername(cou) Then
                                                a1 = cou
                                                Exit For
                                            End If
                                        Next

                                        ' a3 is the same lookup for the target cell's cellteach1,
                                        ' and it is checked against cellabsence at the source row.
                                        Dim a3 As Integer = 0
                                        For cou = 1 To num Step 1
                                            If cellteach1((i2 - 1) * 7 + k2, i) = teachername(cou) Then
                                                a3 = cou
                                                Exit For
                                            End If
                                        Next

                                        ' A target qualifies only if it holds a different value,
                                        ' is not cellcolor 3, and is neither × nor any of
                                        ' bcontd(1) to bcontd(6). In addition, neither teacher may
                                        ' be marked × in cellabsence for the slot they would move
                                        ' into. 集 is rejected for the source cell only, not for
                                        ' the target.
                                        If cellvalue((g - 1) * 7 + NOWG, i) <> cellvalue((i2 - 1) * 7 + k2, i) And cellcolor((i2 - 1) * 7 + k2, i) <> 3 And cellabsence((i2 - 1) * 7 + k2, a1) <> "×" And cellvalue((i2 - 1) * 7 + k2, i) <> "×" And cellvalue((i2 - 1) * 7 + k2, i) <> bcontd(2) And cellvalue((i2 - 1) * 7 + k2, i) <> bcontd(1) And cellvalue((i2 - 1) * 7 + k2, i) <> bcontd(3) And cellvalue((i2 - 1) * 7 + k2, i) <> bcontd(4) And cellvalue((i2 - 1) * 7 + k2, i) <> bcontd(5) And cellvalue((i2 - 1) * 7 + k2, i) <> bcontd(6) And cellabsence((g - 1) * 7 + NOWG, a3) <> "×" Then
                                            Dim a4 As Integer = 0
                                            ' The a4 test follows this loop, so it sees the whole
                                            ' day's count. The target's own slot is left out, so a
                                            ' swap inside the clashing day is tried too. The kzt
                                            ' scans repeat on every zk and add the same amount each
                                            ' time.
                                            For zk = 1 To 7 Step 1
                                                If cellvalue((i2 - 1) * 7 + k2, i) = cellvalue((g - 1) * 7 + zk, i) And (i2 <> g Or zk <> k2) Then
                                                    a4 += 1
                                                End If
                                                For kzt = 1 To 24 Step 1
                                                    ' This counts every column whose cellteach1 in the
                                                    ' source row equals the target's cellteach1. Column
                                                    ' i itself is included, so a target sharing its
                                                    ' cellteach1 with the source cell is always refused.
                                                    If cellteach1((g - 1) * 7 + NOWG, kzt) = cellteach1((i2 - 1) * 7 + k2, i) Then
                                                        a4 += 1
                                                    End If
                                                Next
                                                For kzt = 1 To 24 Step 1
                                                    ' These two tests compare the target's cellteach2
                                                    ' with the cellteach2 and the cellteach1 of every
                                                    ' column in the source row. Any hit means that
                                                    ' teacher already appears in the source row, and it
                                                    ' makes a4 nonzero.
                                                    If cellteach2((g - 1) * 7 + NOWG, kzt) = cellteach2((i2 - 1) * 7 + k2, i) Then
                                                        a4 += 1
                                                    End If
                                                    If cellteach1((g - 1) * 7 + NOWG, kzt) = cellteach2((i2 - 1) * 7 + k2, i) Then
                                                        a4 += 1
                                                    End If
                                                Next
                                            Next

                                            ' Only a4 = 0 leads to Changetwo, which is given the
                                            ' source row, column i and the target row. For
                                            ' example, g=2, NOWG=3, i2=4 and k2=5 pass rows 10 and
                                            ' 26. Setting a and leaving the k2 loop ends the
                                            ' search for this k.
                                            If a4 = 0 And cellcolor((i2 - 1) * 7 + k2, i) <> 3 Then
                                                Changetwo((g - 1) * 7 + NOWG, i, (i2 - 1) * 7 + k2)
                                                a = 1
                                                Exit For
                                            End If
                                        End If

                                    Next
                                End If
                            Next
                        End If
                    Next
                Next
            Next
        Next

        a = 0

        For g = 1 To 5 Step 1
            For NOWG = 1 To 7 Step 1
                For k = 1 To 24 Step 1
                    a = 0
                    For i = 1 To 24 Step 1
                        ' Pass two reverses the cross check, comparing column k's cellteach2 with
                        ' column i's cellteach1. Everything after this trigger matches pass one
                        ' line for line, so any change to the target checks must be made in all
                        ' three copies.
                        If cellteach2((g - 1) * 7 + NOWG, k) = cellteach1((g - 1) * 7 + NOWG, i) And k <> i And cellvalue((g - 1) * 7 + NOWG, i) <> bcontd(4) And cellvalue((g - 1) * 7 + NOWG, i) <> bcontd(1) And cellvalue((g - 1) * 7 + NOWG, i) <> bcontd(2) And cellvalue((g - 1) * 7 + NOWG, i) <> bcontd(3) And cellvalue((g - 1) * 7 + NOWG, i) <> "集" And cellvalue((g - 1) * 7 + NOWG, i) <> bcontd(5) And cellvalue((g - 1) * 7 + NOWG, i) <> "×" And cellvalue((g - 1) * 7 + NOWG, i) <> bcontd(6) And cellcolor((g - 1) * 7 + NOWG, i) <> 3 Then
                            For i2 = 1 To 5 Step 1
                                Dim a2 As Integer = 0
                                For k2 = 1 To 7 Step 1
                                    If cellvalue((g - 1) * 7 + NOWG, i) = cellvalue((i2 - 1) * 7 + k2, i) And i2 <> g Then
                                        a2 += 1
                                    End If
                                Next k2

                                If a2 = 0 Then
                                    For k2 = 1 To 7 Step 1
                                        If a = 1 Then
                                            Exit For
                                        End If
                                        Dim a1 As Integer = 0
                                        For cou = 1 To num Step 1
                                            If cellteach1((g - 1) * 7 + NOWG, i) = teachername(cou) Then
                                                a1 = cou
                                                Exit For
                                            End If
                                        Next

                                        Dim a3 As Integer = 0
                                        For cou = 1 To num Step 1
                                            If cellteach1((i2 - 1) * 7 + k2, i) = teachername(cou) Then
                                                a3 = cou
                                                Exit For
                                            End If
                                        Next

                                        If cellvalue((g - 1) * 7 + NOWG, i) <> cellvalue((i2 - 1) * 7 + k2, i) And cellcolor((i2 - 1) * 7 + k2, i) <> 3 And cellabsence((i2 - 1) * 7 + k2, a1) <> "×" And cellvalue((i2 - 1) * 7 + k2, i) <> "×" And cellvalue((i2 - 1) * 7 + k2, i) <> bcontd(2) And cellvalue((i2 - 1) * 7 + k2, i) <> bcontd(1) And cellvalue((i2 - 1) * 7 + k2, i) <> bcontd(3) And cellvalue((i2 - 1) * 7 + k2, i) <> bcontd(4) And cellvalue((i2 - 1) * 7 + k2, i) <> bcontd(5) And cellvalue((i2 - 1) * 7 + k2, i) <> bcontd(6) And cellabsence((g - 1) * 7 + NOWG, a3) <> "×" Then
                                            Dim a4 As Integer = 0
                                            For zk = 1 To 7 Step 1
                                                ' As in pass one, the target's own slot is excluded
                                                ' only when the target lies in the source group,
                                                ' because then (g-1)*7+zk with zk = k2 is the target
                                                ' row itself.
                                                If cellvalue((i2 - 1) * 7 + k2, i) = cellvalue((g - 1) * 7 + zk, i) And (i2 <> g Or zk <> k2) Then
                                                    a4 += 1
                                                End If
                                                For kzt = 1 To 24 Step 1
                                                    If cellteach1((g - 1) * 7 + NOWG, kzt) = cellteach1((i2 - 1) * 7 + k2, i) Then
                                                        a4 += 1
                                                    End If
                                                Next
                                                For kzt = 1 To 24 Step 1
                                                    If cellteach2((g - 1) * 7 + NOWG, kzt) = cellteach2((i2 - 1) * 7 + k2, i) Then
                                                        a4 += 1
                                                    End If
                                                    If cellteach1((g - 1) * 7 + NOWG, kzt) = cellteach2((i2 - 1) * 7 + k2, i) Then
                                                        a4 += 1
                                                    End If
                                                Next
                                            Next

                                            If a4 = 0 And cellcolor((i2 - 1) * 7 + k2, i) <> 3 Then
                                                Changetwo((g - 1) * 7 + NOWG, i, (i2 - 1) * 7 + k2)
                                                a = 1
                                                Exit For
                                            End If
                                        End If

                                    Next
                                End If
                            Next
                        End If
                    Next
                Next
            Next
        Next

        a = 0


        For g = 1 To 5 Step 1
            For NOWG = 1 To 7 Step 1
                For k = 1 To 24 Step 1
                    a = 0
                    For i = 1 To 24 Step 1
                        ' Pass three flags two columns that share cellteach1 in the same row.
                        ' Because k and i both run over all 24 columns, each such pair is reached
                        ' from both sides, so either column's cell may end up passed to Changetwo.
                        If cellteach1((g - 1) * 7 + NOWG, k) = cellteach1((g - 1) * 7 + NOWG, i) And k <> i And cellvalue((g - 1) * 7 + NOWG, i) <> bcontd(4) And cellvalue((g - 1) * 7 + NOWG, i) <> bcontd(1) And cellvalue((g - 1) * 7 + NOWG, i) <> bcontd(2) And cellvalue((g - 1) * 7 + NOWG, i) <> bcontd(3) And cellvalue((g - 1) * 7 + NOWG, i) <> "集" And cellvalue((g - 1) * 7 + NOWG, i) <> bcontd(5) And cellvalue((g - 1) * 7 + NOWG, i) <> "×" And cellvalue((g - 1) * 7 + NOWG, i) <> bcontd(6) And cellcolor((g - 1) * 7 + NOWG, i) <> 3 Then
                            For i2 = 1 To 5 Step 1
                                Dim a2 As Integer = 0
                                For k2 = 1 To 7 Step 1
                                    If cellvalue((g - 1) * 7 + NOWG, i) = cellvalue((i2 - 1) * 7 + k2, i) And i2 <> g Then
                                        a2 += 1
                                    End If
                                Next k2

                                If a2 = 0 Then
                                    For k2 = 1 To 7 Step 1
                                        If a = 1 Then
                                            Exit For
                                        End If
                                        Dim a1 As Integer = 0
                                        For cou = 1 To num Step 1
                                            If cellteach1((g - 1) * 7 + NOWG, i) = teachername(cou) Then
                                                a1 = cou
                                                Exit For
                                            End If
                                        Next

                                        Dim a3 As Integer = 0
                                        For cou = 1 To num Step 1
                                            If cellteach1((i2 - 1) * 7 + k2, i) = teachername(cou) Then
                                                a3 = cou
                                                Exit For
                                            End If
                                        Next

                                        If cellvalue((g - 1) * 7 + NOWG, i) <> cellvalue((i2 - 1) * 7 + k2, i) And cellcolor((i2 - 1) * 7 + k2, i) <> 3 And cellabsence((i2 - 1) * 7 + k2, a1) <> "×" And cellvalue((i2 - 1) * 7 + k2, i) <> "×" And cellvalue((i2 - 1) * 7 + k2, i) <> bcontd(2) And cellvalue((i2 - 1) * 7 + k2, i) <> bcontd(1) And cellvalue((i2 - 1) * 7 + k2, i) <> bcontd(3) And cellvalue((i2 - 1) * 7 + k2, i) <> bcontd(4) And cellvalue((i2 - 1) * 7 + k2, i) <> bcontd(5) And cellvalue((i2 - 1) * 7 + k2, i) <> bcontd(6) And cellabsence((g - 1) * 7 + NOWG, a3) <> "×" Then
                                            Dim a4 As Integer = 0
                                            For zk = 1 To 7 Step 1
                                                If cellvalue((i2 - 1) * 7 + k2, i) = cellvalue((g - 1) * 7 + zk, i) And (i2 <> g Or zk <> k2) Then
                                                    a4 += 1
                                                End If
                                                For kzt = 1 To 24 Step 1
                                                    If cellteach1((g - 1) * 7 + NOWG, kzt) = cellteach1((i2 - 1) * 7 + k2, i) Then
                                                        a4 += 1
                                                    End If
                                                Next
                                                For kzt = 1 To 24 Step 1
                                                    If cellteach2((g - 1) * 7 + NOWG, kzt) = cellteach2((i2 - 1) * 7 + k2, i) Then
                                                        a4 += 1
                                                    End If
                                                    If cellteach1((g - 1) * 7 + NOWG, kzt) = cellteach2((i2 - 1) * 7 + k2, i) Then
                                                        a4 += 1
                                                    End If
                                                Next
                                            Next

                                            ' The same single-call rule holds in this pass: after
                                            ' the call, a stays 1 until the next k.
                                            If a4 = 0 And cellcolor((i2 - 1) * 7 + k2, i) <> 3 Then
                                                Changetwo((g - 1) * 7 + NOWG, i, (i2 - 1) * 7 + k2)
                                                a = 1
                                                Exit For
                                            End If
                                        End If

                                    Next
                                End If
                            Next
                        End If
                    Next
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' This only opens Form16. Button28 reuses the same form and adds a click on its Button2.
    ''' </summary>
    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        '週教科時間数表示
        Form16.Show()
    End Sub

    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        '累積データ表示（Form16の週までの累計数表示）
        Form16.Show()
        ' PerformClick raises Click only when the button can be selected, which needs its form to
        ' be shown, so Show must come before it.
        Form16.Button2.PerformClick()
    End Sub

    ''' <summary>
    ''' Button24 and Button32 share this handler. The sender selects Opagg.xlsx for Button24 and
    ''' Print.xlsx for any other sender.
    ''' </summary>
    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click, Button32.Click
        'VB変換用・印刷用Excel起動（ブックは開いたまま）
        Dim xlApp As New Excel.Application()
        ' Excel is made visible before the book is chosen. The returned workbook is discarded and
        ' Excel is not quit here, so the user closes it. The only exception is a missing file, in
        ' which case the helper has already quit Excel.
        xlApp.Visible = True
        Excelブック呼込(xlApp, If(sender Is Button24, "Opagg.xlsx", "Print.xlsx"))
    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        '印刷用Excelへ書込（学級rは行r+2、時限cは列c+2、学級名はB列）
        Dim xlApp As New Excel.Application()
        ' This Excel instance is never made visible. It is quit in Finally whether the write
        ' succeeds or throws.
        Dim xlWorkbook As Excel.Workbook = Excelブック呼込(xlApp, "Print.xlsx")
        ' Nothing means the helper has already called Quit on xlApp, so returning here skips the
        ' Try block and its second Quit.
        If xlWorkbook Is Nothing Then
            Return
        End If
        Try
            ' Only the first sheet of the book is written.
            Dim xlWorksheet = CType(xlWorkbook.Sheets(1), Excel.Worksheet)
            For r = 1 To 24
                xlWorksheet.Range("b2").Offset(r, 0).Value = classname(r)
                For c = 1 To 35
                    ' cellsubject is indexed period first, so the sheet holds its transpose. For
                    ' r=3 and c=10, Offset(3, 10) from B2 lands on row 5, column 12, so
                    ' cellsubject(10, 3) is written to L5.
                    xlWorksheet.Range("b2").Offset(r, c).Value = cellsubject(c, r)
                Next
            Next
            ' The book is saved before Close so that Close finds no pending changes. If any write
            ' throws, control goes to Catch and the book is neither saved nor closed here.
            xlWorkbook.Save()
            xlWorkbook.Close()
        Catch ex As Exception
            ' The exception text becomes the message body under a fixed caption, and the exception
            ' is not rethrown.
            MessageBox.Show(ex.Message, "保存できませんでした。")
        Finally
            xlApp.Quit()
        End Try
    End Sub

    ''' <summary>
    ''' .\Excel から選んだブックを xlApp で開く。無いときは Form16 と同じメッセージを出し、
    ''' Excel を終えて Nothing を返す。
    ''' </summary>
    Private Function Excelブック呼込(xlApp As Excel.Application, name As String) As Excel.Workbook
        ' GetFullPath resolves the relative folder against the process's current directory, not
        ' against the executable's folder.
        Dim S As String = System.IO.Path.GetFullPath(".\Excel\")
        Dim fd As New OpenFileDialog
        fd.FileName = S & name
        fd.InitialDirectory = S
        fd.Title = "開くExcelファイルを選択してください"
        ' The dialog result is not checked. On Cancel, FileName keeps the preset path, so the
        ' default book still opens if it exists.
        fd.ShowDialog()
        If Not System.IO.File.Exists(fd.FileName) Then
            MessageBox.Show("ファイルが見つかりません: " & fd.FileName)
            xlApp.Quit()
            Return Nothing
        End If
        ' The book is opened in the caller's xlApp and returned open; the caller decides whether
        ' to save, close or quit.
        Return xlApp.Workbooks.Open(fd.FileName)
    End Function

End Class
