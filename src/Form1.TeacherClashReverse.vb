' Finds teacher clashes in a timetable grid of five days by seven periods for 24 classes, and
' repairs each one by moving one class's lesson to another slot of that same class through
' Changetwo; a button handler opens several forms. Grid rows are flat slot numbers, (day - 1) * 7
' + period, so day 3 period 4 is row 18 and the rows run 1 to 35. The repair routine reads
' cellteach1, cellteach2, cellvalue, cellcolor, cellabsence, bcontd and teachername but assigns to
' none of them. Every grid change therefore comes from Changetwo, and each later check sees the
' grid as earlier swaps left it.
Option Strict On
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Repairs teacher clashes inside each slot by swapping the clashing class's cell with the same
    ''' class's cell at another slot. It runs four passes over the same grid, one for each pairing of
    ''' teacher fields. Each pass sees the swaps made by the passes before it, so reordering the
    ''' passes changes the result.
    ''' </summary>
    Public Sub 教師重複逆処理()
        ' Candidate period, run from 7 down to 1 within candidate day A2a. It is used first to
        ' rule out whole days and then to walk the candidate slots.
        Dim c2 As Integer
        ' Period of the clashing day, run from 7 down to 1, when the candidate's lesson is
        ' compared with that day.
        Dim k As Integer
        ' Class index, 1 to 24, for the teacher scans across all classes at the clashing slot.
        Dim s As Integer
        ' Count of reasons to reject a candidate. Only whether it is zero is ever tested, so its
        ' size carries no meaning.
        Dim A1a As Integer
        ' Candidate day, run from 5 down to 1.
        Dim A2a As Integer
        ' Number of periods of candidate day A2a that already hold the moving lesson.
        Dim kA1a As Integer
        ' Day of the clashing slot, 1 to 5.
        Dim kA As Integer
        ' Class whose cell is moved. senhide's cell at the same slot is only read.
        Dim jj As Integer
        ' Set to 1 after a swap and cleared for each senhide, it blocks further swaps until it is
        ' cleared.
        Dim tanni As Integer

        ' Index in teachername of the moving cell's first teacher, or 0 when no name matches. It
        ' picks the cellabsence column checked at the candidate slot.
        Dim tanni1 As Integer
        ' Index of the candidate cell's first teacher, found the same way. Its cellabsence column
        ' is checked at the clashing slot.
        Dim tanni2 As Integer

        ' Walks teachername from 1 to num; the first matching index is kept.
        Dim jthu As Integer

        ' Class that the moving cell clashes with, run from 24 down to 1.
        Dim senhide As Integer
        ' Period of the clashing slot, run from 7 down to 1.
        Dim retu As Integer

        tanni = 0
        ' All loops run from the highest index down, so later days, periods and classes are
        ' repaired first. Reversing the order would pick different swaps.
        For kA = 5 To 1 Step -1
            For retu = 7 To 1 Step -1
                For senhide = 24 To 1 Step -1
                    ' tanni is reset for each senhide, so at most one swap is made for each slot
                    ' and senhide. Once it is set, every later candidate search for that senhide
                    ' exits at once.
                    tanni = 0
                    For jj = 24 To 1 Step -1
                        ' A clash here is the same name in cellteach1 of class senhide and in
                        ' cellteach2 of class jj at one slot. Only the jj cell is moved. It must
                        ' not hold a fixed value from bcontd, "集" or "×", and must not have
                        ' colour 3.
                        If cellteach1((kA - 1) * 7 + retu, senhide) = cellteach2((kA - 1) * 7 + retu, jj) And senhide <> jj And
                            cellvalue((kA - 1) * 7 + retu, jj) <> (bcontd(4)) And
                            cellvalue((kA - 1) * 7 + retu, jj) <> (bcontd(1)) And
                            cellvalue((kA - 1) * 7 + retu, jj) <> (bcontd(2)) And
                            cellvalue((kA - 1) * 7 + retu, jj) <> (bcontd(3)) And
                            cellvalue((kA - 1) * 7 + retu, jj) <> ("集") And
                            cellvalue((kA - 1) * 7 + retu, jj) <> (bcontd(5)) And
                            cellvalue((kA - 1) * 7 + retu, jj) <> ("×") And
                            cellvalue((kA - 1) * 7 + retu, jj) <> (bcontd(6)) And
                            cellcolor((kA - 1) * 7 + retu, jj) <> 3 Then

                            ' Candidate days are tried from 5 down to 1, and this includes the
                            ' clashing slot's own day.
                            A2a = 5
                            ' Do ... Loop Until tests after the body, so all five days are visited
                            ' even after a swap. On those later days the c2 loop exits at once.
                            Do
                                ' kA1a counts periods of day A2a where class jj already has the
                                ' same lesson. Any match rules out the whole day, because a swap
                                ' would put that lesson there twice. For the clashing slot's own
                                ' day it always stays 0, so that day is never ruled out here.
                                kA1a = 0
                                c2 = 7
                                Do
                                    ' Example: class jj has the moving lesson at day 2 period 3
                                    ' and the same value at day 4 period 6. With A2a = 4, kA1a
                                    ' becomes 1, and none of day 4's periods are tried.
                                    If (cellvalue((kA - 1) * 7 + retu, jj)) = (cellvalue((A2a - 1) * 7 + c2, jj)) And A2a <> kA Then kA1a = kA1a + 1
                                    c2 = c2 - 1
                                Loop Until c2 < 1
                                If kA1a = 0 Then

                                    c2 = 7
                                    Do
                                        ' Once a swap is made, the remaining candidate slots are
                                        ' skipped. The A2a and jj loops still run, but they cannot
                                        ' swap again until tanni is reset.
                                        If tanni = 1 Then Exit Do
                                        ' Both lookups sit inside the c2 loop. tanni1 yields the
                                        ' same index on every turn, while tanni2 follows the
                                        ' candidate. Exit For keeps the lowest index when names
                                        ' repeat.
                                        tanni1 = 0
                                        For jthu = 1 To num
                                            If cellteach1((kA - 1) * 7 + retu, jj) = teachername(jthu) Then
                                                tanni1 = jthu
                                                Exit For
                                            End If
                                        Next

                                        ' Only the first teacher of each cell is looked up, so the
                                        ' absence tests below cover cellteach1 and not cellteach2.
                                        tanni2 = 0
                                        For jthu = 1 To num
                                            If cellteach1((A2a - 1) * 7 + c2, jj) = teachername(jthu) Then
                                                tanni2 = jthu
                                                Exit For
                                            End If
                                        Next

                                        ' The candidate must hold a different lesson, must not
                                        ' have colour 3 and must not hold "×" or a fixed value
                                        ' from bcontd. The moving teacher must have no "×" absence
                                        ' mark at the candidate's slot, nor the candidate's teacher
                                        ' (tanni2) at the clashing slot.
                                        If cellvalue((kA - 1) * 7 + retu, jj) <> (cellvalue((A2a - 1) * 7 + c2, jj)) And cellcolor((A2a - 1) * 7 + c2, jj) <> 3 And cellabsence((A2a - 1) * 7 + c2, tanni1) <> ("×") And cellvalue((A2a - 1) * 7 + c2, jj) <> ("×") And cellvalue((A2a - 1) * 7 + c2, jj) <> (bcontd(2)) And cellvalue((A2a - 1) * 7 + c2, jj) <> (bcontd(1)) And cellvalue((A2a - 1) * 7 + c2, jj) <> (bcontd(3)) And cellvalue((A2a - 1) * 7 + c2, jj) <> (bcontd(4)) And cellvalue((A2a - 1) * 7 + c2, jj) <> (bcontd(5)) And cellvalue((A2a - 1) * 7 + c2, jj) <> (bcontd(6)) And cellabsence((kA - 1) * 7 + retu, tanni2) <> ("×") Then
                                            ' A1a counts reasons to reject the candidate over the
                                            ' clashing day's seven periods; the swap follows only
                                            ' when none is found.
                                            A1a = 0
                                            ' Together with the kA1a test, this keeps a lesson
                                            ' from repeating within a day after the swap. The
                                            ' moving lesson must not already be on day A2a, and
                                            ' the candidate's lesson must not already be on day
                                            ' kA.
                                            k = 7
                                            Do
                                                ' Rejects the candidate if its lesson already
                                                ' appears for class jj at period k of the clashing
                                                ' day, the candidate's own slot left out.
                                                If (cellvalue((A2a - 1) * 7 + c2, jj)) = (cellvalue((kA - 1) * 7 + k, jj)) And (A2a <> kA Or k <> c2) Then A1a = A1a + 1
                                                ' These three scans reject the candidate in three
                                                ' cases, checked across classes 1 to 24 at the
                                                ' clashing slot. Its first teacher appears among the
                                                ' slot's first teachers. Its second teacher appears
                                                ' among the slot's second teachers. Or its second
                                                ' teacher appears among the slot's first teachers.
                                                For s = 1 To 24
                                                    ' These scans ignore k, so each runs seven times and
                                                    ' a single match adds 7 to A1a. s also reaches jj,
                                                    ' so the moving cell's own teachers count. A
                                                    ' candidate whose first teacher equals the moving
                                                    ' cell's first teacher is always rejected.
                                                    If cellteach1((kA - 1) * 7 + retu, s) = cellteach1((A2a - 1) * 7 + c2, jj) Then A1a = A1a + 1
                                                Next s
                                                For s = 1 To 24
                                                    If cellteach2((kA - 1) * 7 + retu, s) = cellteach2((A2a - 1) * 7 + c2, jj) Then A1a = A1a + 1
                                                Next s
                                                For s = 1 To 24
                                                    If cellteach1((kA - 1) * 7 + retu, s) = cellteach2((A2a - 1) * 7 + c2, jj) Then A1a = A1a + 1
                                                Next s
                                                k = k - 1
                                            Loop Until k < 1
                                            If A1a = 0 And cellcolor((A2a - 1) * 7 + c2, jj) <> 3 Then
                                                ' Changetwo is given the clashing slot, class jj and
                                                ' the candidate slot, so the lesson stays in class
                                                ' jj and only changes slot.
                                                Changetwo((kA - 1) * 7 + (retu), jj, (A2a - 1) * 7 + c2)
                                                tanni = 1
                                                ' Exit Do leaves the c2 loop, which is the innermost
                                                ' Do still open here because the k loop has already
                                                ' ended.
                                                Exit Do
                                            End If
                                        End If
                                        c2 = c2 - 1
                                    Loop Until c2 < 1
                                End If
                                ' Days keep stepping down after a swap. The kA1a scan still runs
                                ' for each of them, but no further swap follows.
                                A2a = A2a - 1
                            Loop Until A2a < 1
                        End If
                    Next jj
                Next senhide
            Next retu
        Next kA


        ' The second pass starts on the grid as the first pass left it. Its loops, candidate
        ' search and swap repeat the first pass, and only the clash test below differs.
        tanni = 0
        For kA = 5 To 1 Step -1
            For retu = 7 To 1 Step -1
                For senhide = 24 To 1 Step -1
                    tanni = 0
                    For jj = 24 To 1 Step -1
                        ' This mirrors the first pass: class senhide's second teacher equals class
                        ' jj's first teacher at the slot. jj is still the class whose cell moves,
                        ' and its cell faces the same exclusions.
                        If cellteach2((kA - 1) * 7 + retu, senhide) = cellteach1((kA - 1) * 7 + retu, jj) And senhide <> jj And
                            cellvalue((kA - 1) * 7 + retu, jj) <> (bcontd(4)) And
                            cellvalue((kA - 1) * 7 + retu, jj) <> (bcontd(1)) And
                            cellvalue((kA - 1) * 7 + retu, jj) <> (bcontd(2)) And
                            cellvalue((kA - 1) * 7 + retu, jj) <> (bcontd(3)) And
                            cellvalue((kA - 1) * 7 + retu, jj) <> ("集") And
                            cellvalue((kA - 1) * 7 + retu, jj) <> (bcontd(5)) And
                            cellvalue((kA - 1) * 7 + retu, jj) <> ("×") And
                            cellvalue((kA - 1) * 7 + retu, jj) <> (bcontd(6)) And
                            cellcolor((kA - 1) * 7 + retu, jj) <> 3 Then

                            ' From here on the code is a copy of the first pass, so a rule changed
                            ' there is not changed here or in the later passes.
                            A2a = 5
                            Do
                                kA1a = 0
                                c2 = 7
                                Do
                                    ' When A2a equals kA this test is always false, so the
                                    ' clashing day stays a candidate day and its other periods can
                                    ' be swapped in.
                                    If (cellvalue((kA - 1) * 7 + retu, jj)) = (cellvalue((A2a - 1) * 7 + c2, jj)) And A2a <> kA Then kA1a = kA1a + 1
                                    c2 = c2 - 1
                                Loop Until c2 < 1
                                If kA1a = 0 Then

                                    c2 = 7
                                    Do
                                        If tanni = 1 Then Exit Do
                                        tanni1 = 0
                                        For jthu = 1 To num
                                            If cellteach1((kA - 1) * 7 + retu, jj) = teachername(jthu) Then
                                                tanni1 = jthu
                                                Exit For
                                            End If
                                        Next

                                        tanni2 = 0
                                        For jthu = 1 To num
                                            If cellteach1((A2a - 1) * 7 + c2, jj) = teachername(jthu) Then
                                                tanni2 = jthu
                                                Exit For
                                            End If
                                        Next

                                        If cellvalue((kA - 1) * 7 + retu, jj) <> (cellvalue((A2a - 1) * 7 + c2, jj)) And cellcolor((A2a - 1) * 7 + c2, jj) <> 3 And cellabsence((A2a - 1) * 7 + c2, tanni1) <> ("×") And cellvalue((A2a - 1) * 7 + c2, jj) <> ("×") And cellvalue((A2a - 1) * 7 + c2, jj) <> (bcontd(2)) And cellvalue((A2a - 1) * 7 + c2, jj) <> (bcontd(1)) And cellvalue((A2a - 1) * 7 + c2, jj) <> (bcontd(3)) And cellvalue((A2a - 1) * 7 + c2, jj) <> (bcontd(4)) And cellvalue((A2a - 1) * 7 + c2, jj) <> (bcontd(5)) And cellvalue((A2a - 1) * 7 + c2, jj) <> (bcontd(6)) And cellabsence((kA - 1) * 7 + retu, tanni2) <> ("×") Then
                                            A1a = 0
                                            k = 7
                                            Do
                                                ' Example: the moving lesson is at day 2 period 5
                                                ' and the candidate at day 2 period 1. At k = 1 the
                                                ' test is skipped because k = c2 on the same day, so
                                                ' the candidate is not rejected for matching itself.
                                                If (cellvalue((A2a - 1) * 7 + c2, jj)) = (cellvalue((kA - 1) * 7 + k, jj)) And (A2a <> kA Or k <> c2) Then A1a = A1a + 1
                                                For s = 1 To 24
                                                    If cellteach1((kA - 1) * 7 + retu, s) = cellteach1((A2a - 1) * 7 + c2, jj) Then A1a = A1a + 1
                                                Next s
                                                For s = 1 To 24
                                                    If cellteach2((kA - 1) * 7 + retu, s) = cellteach2((A2a - 1) * 7 + c2, jj) Then A1a = A1a + 1
                                                Next s
                                                For s = 1 To 24
                                                    If cellteach1((kA - 1) * 7 + retu, s) = cellteach2((A2a - 1) * 7 + c2, jj) Then A1a = A1a + 1
                                                Next s
                                                k = k - 1
                                            Loop Until k < 1
                                            If A1a = 0 And cellcolor((A2a - 1) * 7 + c2, jj) <> 3 Then
                                                Changetwo((kA - 1) * 7 + (retu), jj, (A2a - 1) * 7 + c2)
                                                tanni = 1
                                                Exit Do
                                            End If
                                        End If
                                        c2 = c2 - 1
                                    Loop Until c2 < 1
                                End If
                                A2a = A2a - 1
                            Loop Until A2a < 1
                        End If
                    Next jj
                Next senhide
            Next retu
        Next kA


        ' The third pass works on the grid as the first two passes left it.
        tanni = 0
        For kA = 5 To 1 Step -1
            For retu = 7 To 1 Step -1
                For senhide = 24 To 1 Step -1
                    tanni = 0
                    For jj = 24 To 1 Step -1
                        ' Here both classes have the same first teacher at the slot. The test is
                        ' symmetric, so each clashing pair is met twice, once with each class as
                        ' jj. Example: if classes 10 and 5 clash, senhide = 10 comes first, so
                        ' class 5's cell is tried first. Class 10's cell is tried only if the
                        ' clash still holds when senhide reaches 5.
                        If cellteach1((kA - 1) * 7 + retu, senhide) = cellteach1((kA - 1) * 7 + retu, jj) And senhide <> jj And
                            cellvalue((kA - 1) * 7 + retu, jj) <> (bcontd(4)) And
                            cellvalue((kA - 1) * 7 + retu, jj) <> (bcontd(1)) And
                            cellvalue((kA - 1) * 7 + retu, jj) <> (bcontd(2)) And
                            cellvalue((kA - 1) * 7 + retu, jj) <> (bcontd(3)) And
                            cellvalue((kA - 1) * 7 + retu, jj) <> ("集") And
                            cellvalue((kA - 1) * 7 + retu, jj) <> (bcontd(5)) And
                            cellvalue((kA - 1) * 7 + retu, jj) <> ("×") And
                            cellvalue((kA - 1) * 7 + retu, jj) <> (bcontd(6)) And
                            cellcolor((kA - 1) * 7 + retu, jj) <> 3 Then

                            A2a = 5
                            Do
                                kA1a = 0
                                c2 = 7
                                Do
                                    If (cellvalue((kA - 1) * 7 + retu, jj)) = (cellvalue((A2a - 1) * 7 + c2, jj)) And A2a <> kA Then kA1a = kA1a + 1
                                    c2 = c2 - 1
                                Loop Until c2 < 1
                                If kA1a = 0 Then

                                    c2 = 7
                                    Do
                                        ' tanni is cleared again at the next senhide, so the cell
                                        ' of class jj at this slot, now holding the swapped-in
                                        ' lesson, can be moved again in the same pass if it
                                        ' clashes with another class.
                                        If tanni = 1 Then Exit Do
                                        tanni1 = 0
                                        For jthu = 1 To num
                                            If cellteach1((kA - 1) * 7 + retu, jj) = teachername(jthu) Then
                                                tanni1 = jthu
                                                Exit For
                                            End If
                                        Next

                                        tanni2 = 0
                                        For jthu = 1 To num
                                            If cellteach1((A2a - 1) * 7 + c2, jj) = teachername(jthu) Then
                                                tanni2 = jthu
                                                Exit For
                                            End If
                                        Next

                                        ' tanni2 is looked up before these value tests, so it is
                                        ' found even for a candidate that the tests then reject.
                                        If cellvalue((kA - 1) * 7 + retu, jj) <> (cellvalue((A2a - 1) * 7 + c2, jj)) And cellcolor((A2a - 1) * 7 + c2, jj) <> 3 And cellabsence((A2a - 1) * 7 + c2, tanni1) <> ("×") And cellvalue((A2a - 1) * 7 + c2, jj) <> ("×") And cellvalue((A2a - 1) * 7 + c2, jj) <> (bcontd(2)) And cellvalue((A2a - 1) * 7 + c2, jj) <> (bcontd(1)) And cellvalue((A2a - 1) * 7 + c2, jj) <> (bcontd(3)) And cellvalue((A2a - 1) * 7 + c2, jj) <> (bcontd(4)) And cellvalue((A2a - 1) * 7 + c2, jj) <> (bcontd(5)) And cellvalue((A2a - 1) * 7 + c2, jj) <> (bcontd(6)) And cellabsence((kA - 1) * 7 + retu, tanni2) <> ("×") Then
                                            A1a = 0
                                            k = 7
                                            Do
                                                If (cellvalue((A2a - 1) * 7 + c2, jj)) = (cellvalue((kA - 1) * 7 + k, jj)) And (A2a <> kA Or k <> c2) Then A1a = A1a + 1
                                                For s = 1 To 24
                                                    ' In this pass the moving cell's first teacher is
                                                    ' the one it shares with senhide. Through s =
                                                    ' senhide or s = jj, this scan counts any candidate
                                                    ' whose first teacher equals that shared teacher.
                                                    If cellteach1((kA - 1) * 7 + retu, s) = cellteach1((A2a - 1) * 7 + c2, jj) Then A1a = A1a + 1
                                                Next s
                                                For s = 1 To 24
                                                    If cellteach2((kA - 1) * 7 + retu, s) = cellteach2((A2a - 1) * 7 + c2, jj) Then A1a = A1a + 1
                                                Next s
                                                For s = 1 To 24
                                                    If cellteach1((kA - 1) * 7 + retu, s) = cellteach2((A2a - 1) * 7 + c2, jj) Then A1a = A1a + 1
                                                Next s
                                                k = k - 1
                                            Loop Until k < 1
                                            If A1a = 0 And cellcolor((A2a - 1) * 7 + c2, jj) <> 3 Then
                                                Changetwo((kA - 1) * 7 + (retu), jj, (A2a - 1) * 7 + c2)
                                                tanni = 1
                                                Exit Do
                                            End If
                                        End If
                                        c2 = c2 - 1
                                    Loop Until c2 < 1
                                End If
                                A2a = A2a - 1
                            Loop Until A2a < 1
                        End If
                    Next jj
                Next senhide
            Next retu
        Next kA


        ' The fourth pass works on the grid as the first three passes left it. When it ends the
        ' routine returns, and no further check is made that clashes are gone.
        tanni = 0
        For kA = 5 To 1 Step -1
            For retu = 7 To 1 Step -1
                For senhide = 24 To 1 Step -1
                    tanni = 0
                    For jj = 24 To 1 Step -1
                        ' Here both classes have the same second teacher at the slot. As in the
                        ' third pass, each pair is met with either class as jj, and the
                        ' higher-numbered senhide comes first.
                        If cellteach2((kA - 1) * 7 + retu, senhide) = cellteach2((kA - 1) * 7 + retu, jj) And senhide <> jj And
                            cellvalue((kA - 1) * 7 + retu, jj) <> (bcontd(4)) And
                            cellvalue((kA - 1) * 7 + retu, jj) <> (bcontd(1)) And
                            cellvalue((kA - 1) * 7 + retu, jj) <> (bcontd(2)) And
                            cellvalue((kA - 1) * 7 + retu, jj) <> (bcontd(3)) And
                            cellvalue((kA - 1) * 7 + retu, jj) <> ("集") And
                            cellvalue((kA - 1) * 7 + retu, jj) <> (bcontd(5)) And
                            cellvalue((kA - 1) * 7 + retu, jj) <> ("×") And
                            cellvalue((kA - 1) * 7 + retu, jj) <> (bcontd(6)) And
                            cellcolor((kA - 1) * 7 + retu, jj) <> 3 Then

                            A2a = 5
                            Do
                                kA1a = 0
                                c2 = 7
                                Do
                                    If (cellvalue((kA - 1) * 7 + retu, jj)) = (cellvalue((A2a - 1) * 7 + c2, jj)) And A2a <> kA Then kA1a = kA1a + 1
                                    c2 = c2 - 1
                                Loop Until c2 < 1
                                If kA1a = 0 Then

                                    c2 = 7
                                    Do
                                        If tanni = 1 Then Exit Do
                                        tanni1 = 0
                                        For jthu = 1 To num
                                            If cellteach1((kA - 1) * 7 + retu, jj) = teachername(jthu) Then
                                                tanni1 = jthu
                                                Exit For
                                            End If
                                        Next

                                        tanni2 = 0
                                        For jthu = 1 To num
                                            If cellteach1((A2a - 1) * 7 + c2, jj) = teachername(jthu) Then
                                                tanni2 = jthu
                                                Exit For
                                            End If
                                        Next

                                        If cellvalue((kA - 1) * 7 + retu, jj) <> (cellvalue((A2a - 1) * 7 + c2, jj)) And cellcolor((A2a - 1) * 7 + c2, jj) <> 3 And cellabsence((A2a - 1) * 7 + c2, tanni1) <> ("×") And cellvalue((A2a - 1) * 7 + c2, jj) <> ("×") And cellvalue((A2a - 1) * 7 + c2, jj) <> (bcontd(2)) And cellvalue((A2a - 1) * 7 + c2, jj) <> (bcontd(1)) And cellvalue((A2a - 1) * 7 + c2, jj) <> (bcontd(3)) And cellvalue((A2a - 1) * 7 + c2, jj) <> (bcontd(4)) And cellvalue((A2a - 1) * 7 + c2, jj) <> (bcontd(5)) And cellvalue((A2a - 1) * 7 + c2, jj) <> (bcontd(6)) And cellabsence((kA - 1) * 7 + retu, tanni2) <> ("×") Then
                                            A1a = 0
                                            k = 7
                                            Do
                                                If (cellvalue((A2a - 1) * 7 + c2, jj)) = (cellvalue((kA - 1) * 7 + k, jj)) And (A2a <> kA Or k <> c2) Then A1a = A1a + 1
                                                For s = 1 To 24
                                                    If cellteach1((kA - 1) * 7 + retu, s) = cellteach1((A2a - 1) * 7 + c2, jj) Then A1a = A1a + 1
                                                Next s
                                                For s = 1 To 24
                                                    ' In this pass, through s = senhide or s = jj, this
                                                    ' scan counts any candidate whose second teacher
                                                    ' equals the second teacher the two classes share.
                                                    If cellteach2((kA - 1) * 7 + retu, s) = cellteach2((A2a - 1) * 7 + c2, jj) Then A1a = A1a + 1
                                                Next s
                                                For s = 1 To 24
                                                    If cellteach1((kA - 1) * 7 + retu, s) = cellteach2((A2a - 1) * 7 + c2, jj) Then A1a = A1a + 1
                                                Next s
                                                k = k - 1
                                            Loop Until k < 1
                                            ' If no candidate on any day passes, tanni stays 0,
                                            ' nothing moves and this clash remains. The next
                                            ' senhide then starts its own search.
                                            If A1a = 0 And cellcolor((A2a - 1) * 7 + c2, jj) <> 3 Then
                                                Changetwo((kA - 1) * 7 + (retu), jj, (A2a - 1) * 7 + c2)
                                                tanni = 1
                                                Exit Do
                                            End If
                                        End If
                                        c2 = c2 - 1
                                    Loop Until c2 < 1
                                End If
                                A2a = A2a - 1
                            Loop Until A2a < 1
                        End If
                    Next jj
                Next senhide
            Next retu
        Next kA

    End Sub

    ''' <summary>
    ''' Opens six forms modelessly, in the order written, then makes Button9 on Form19 visible. The
    ''' handler returns without waiting for any of them.
    ''' </summary>
    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click
        Form18.Show()
        Form29.Show()
        Form26.Show()
        Form16.Show()
        Form28.Show()
        Form31.Show()
        ' Only Button9 is made visible here; Form19 itself is not shown by this handler.
        Form19.Button9.Show()
    End Sub
End Class
