' Loads and saves a one-line, comma-separated record of basic settings held in numbered text boxes
' on this form. On Load, BasicdataRead fills the boxes from .\Data\basicdata.txt only when the
' record's first field is AUTO. Button20 loads any chosen file after the user confirms its stored
' timestamp. Button21 backs up the default file and writes every box back. Both loaders and the
' writer walk the same twelve section markers over fixed box ranges, so a range changed in one
' must be changed in all three; yobiok is set True when a load completes.
Imports System.IO
Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TextBox125 holds the mode field, values(0); it falls between the 学級 range (101–124) and the
    ''' 2年教科 range (126–148), so no section loop reads or writes it.
    ''' </summary>
    Friend WithEvents TextBox125 As TextBox
    Friend WithEvents TextBox248 As TextBox
    Friend WithEvents TextBox249 As TextBox
    Friend WithEvents TextBox250 As TextBox
    Friend WithEvents TextBox251 As TextBox
    Friend WithEvents TextBox252 As TextBox
    Friend WithEvents TextBox253 As TextBox
    Friend WithEvents TextBox254 As TextBox
    Friend WithEvents TextBox255 As TextBox
    Friend WithEvents TextBox256 As TextBox
    Friend WithEvents TextBox257 As TextBox
    Friend WithEvents TextBox258 As TextBox
    Friend WithEvents TextBox259 As TextBox
    Friend WithEvents TextBox260 As TextBox
    Friend WithEvents TextBox261 As TextBox
    Friend WithEvents TextBox262 As TextBox
    Friend WithEvents TextBox263 As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents TextBox264 As TextBox
    Friend WithEvents TextBox265 As TextBox
    Friend WithEvents TextBox266 As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label

    ''' <summary>
    ''' Set True once a load gets past its last section; BasicdataRead sets it False when the mode
    ''' is not AUTO or the load throws, while Button20_Click leaves it unchanged on failure.
    ''' </summary>
    Public yobiok As Boolean

    Public Sub BasicdataRead()

        'CSVファイルを開く
        Dim filePath As String
        ' The relative path is resolved against the process's current directory, so Data is looked
        ' for under whatever folder the application was started from.
        filePath = System.IO.Path.GetFullPath(".\Data\basicdata.txt")

        Dim sr As StreamReader
        sr = Nothing
        Try
            ' Only the first line is read, because the writer puts the whole record on one line
            ' with no line break; an empty file makes ReadLine return Nothing and the Split then
            ' throws into the Catch.
            sr = New StreamReader(filePath, System.Text.Encoding.GetEncoding("utf-8"))
            'CSVファイルを一行ずつ読み込む
            Dim line As String = sr.ReadLine()
            'カンマ区切りで分割して配列に格納する
            Dim values As String() = line.Split(","c)


            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            If Not values(0) = "AUTO" Then
                ' Exit Sub inside the Try still runs the Finally block, so the reader is closed
                ' and the boxes keep whatever they already held.
                yobiok = False
                Exit Sub
            End If

            TextBox125.Text = "AUTO"

            '分割された値をコントロールに設定する
            ' Fields 0 and 1 are the mode flag and the save timestamp, so section data starts at
            ' index 2. Each section is a marker followed by a fixed number of values, and i1 steps
            ' past the marker and then once per value, so these counts must match the save routine
            ' exactly. A full file holds 279 fields plus one empty field after the final comma.
            Dim i1 As Integer = 2
            ' When a marker does not match, i1 is not advanced, so the next check compares the
            ' same field with the next marker; a section absent from the file (marker and values
            ' both missing) is skipped, and running past the end of values throws into the Catch
            ' with earlier boxes already filled.
            If values(i1) = "1年教科" Then
                i1 += 1
                For i2 As Integer = 1 To 23
                    ' Controls(name) searches only the form's direct children and yields Nothing
                    ' for an unknown name, so each numbered box must sit directly on the form or
                    ' .Text throws and the load stops in the Catch.
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
            End If
            If values(i1) = "学級" Then
                i1 += 1
                For i2 As Integer = 101 To 124
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
            End If

            If values(i1) = "教員" Then
                i1 += 1
                ' The 57 teacher fields fill the three 19-box blocks that 教員数 counts.
                For i2 As Integer = 44 To 100
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
            End If

            If values(i1) = "教室" Then
                i1 += 1
                For i2 As Integer = 24 To 43
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
            End If

            If values(i1) = "2年教科" Then
                i1 += 1
                For i2 As Integer = 126 To 148
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
            End If

            If values(i1) = "3年教科" Then
                i1 += 1
                For i2 As Integer = 149 To 171
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
            End If

            If values(i1) = "自動固定" Then
                i1 += 1
                For i2 As Integer = 172 To 177
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
            End If
            ' One marker covers two consecutive 12-box runs, 24 values in all, matching the
            ' writer's two loops after a single 同教科処理.
            If values(i1) = "同教科処理" Then
                i1 += 1
                For i2 As Integer = 178 To 189
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
                For i2 As Integer = 190 To 201
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
            End If
            If values(i1) = "集計処理" Then
                i1 += 1
                For i2 As Integer = 202 To 221
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
            End If

            ' Each year block is 15 values; the last box (236, 251, 266) is the total column that
            ' 年間時数表 recomputes, loaded from the file like the others.
            If values(i1) = "1年" Then
                i1 += 1
                For i2 As Integer = 222 To 236
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
            End If

            If values(i1) = "2年" Then
                i1 += 1
                For i2 As Integer = 237 To 251
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
            End If

            If values(i1) = "3年" Then
                i1 += 1
                For i2 As Integer = 252 To 266
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
            End If
            ' Reached only without an exception, so Form1's Button15 is recolored only after every
            ' section parsed; Form1 here is the default form instance.
            yobiok = True
            Form1.Button15.BackColor = SystemColors.ControlLightLight
        Catch ex As Exception
            MessageBox.Show(ex.Message, "呼込できませんでした。")
            yobiok = False
        Finally
            If Not sr Is Nothing Then
                sr.Close()
                sr.Dispose()
            End If
        End Try
    End Sub

    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs the AUTO-only load each time the form loads, before it is shown.
        BasicdataRead()
    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        Dim streamReader As System.IO.StreamReader
        streamReader = Nothing

        'CSVファイルを開く
        Dim initialDirectory As String
        initialDirectory = System.IO.Path.GetFullPath(".\Data\")

        Dim openFileDialog1 As New OpenFileDialog

        openFileDialog1.InitialDirectory = initialDirectory

        'ファイル名
        openFileDialog1.FileName = "basicdata.txt"

        'ダイアログボックスのタイトル
        openFileDialog1.Title =
            "開くファイルを選択してください"
        'ダイアログを表示する
        If openFileDialog1.ShowDialog() =
            System.Windows.Forms.DialogResult.OK Then
        Else
            ' Any result other than OK, including closing the dialog, returns before a file is
            ' opened.
            Return
        End If

        Try
            streamReader = New System.IO.StreamReader(openFileDialog1.FileName,
                System.Text.Encoding.GetEncoding("utf-8"))

            'CSVファイルを一行ずつ読み込む
            Dim line As String = streamReader.ReadLine()

            'カンマ区切りで分割して配列に格納する
            Dim values As String() = line.Split(","c)

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            TextBox125.Text = values(0)

            '分割された値をコントロールに設定する
            Dim Basic_y As String = values(1)
            Dim kanyobiok As DialogResult
            ' values(1) is the timestamp the writer stored; TextBox125 has already taken values(0)
            ' and is not checked against AUTO, so a record in any mode loads here.
            kanyobiok = MessageBox.Show("呼込データ作成は" + Basic_y + "です", "確認", MessageBoxButtons.OKCancel)
            If kanyobiok = DialogResult.Cancel Then
                ' Leaving inside the Try still runs the Finally, closing the reader; no section
                ' box has been changed yet.
                Exit Sub
            End If
            ' Same section walk as BasicdataRead, with the same marker-mismatch and out-of-range
            ' behavior.
            Dim i1 As Integer = 2
            If values(i1) = "1年教科" Then
                i1 += 1
                For i2 As Integer = 1 To 23
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
            End If
            If values(i1) = "学級" Then
                i1 += 1
                For i2 As Integer = 101 To 124
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
            End If

            If values(i1) = "教員" Then
                i1 += 1
                For i2 As Integer = 44 To 100
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
            End If

            If values(i1) = "教室" Then
                i1 += 1
                For i2 As Integer = 24 To 43
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
            End If

            If values(i1) = "2年教科" Then
                i1 += 1
                For i2 As Integer = 126 To 148
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
            End If

            If values(i1) = "3年教科" Then
                i1 += 1
                For i2 As Integer = 149 To 171
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
            End If

            If values(i1) = "自動固定" Then
                i1 += 1
                For i2 As Integer = 172 To 177
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
            End If

            If values(i1) = "同教科処理" Then
                i1 += 1
                For i2 As Integer = 178 To 189
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
                For i2 As Integer = 190 To 201
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
            End If
            If values(i1) = "集計処理" Then
                i1 += 1
                For i2 As Integer = 202 To 221
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
            End If
            If values(i1) = "1年" Then
                i1 += 1
                For i2 As Integer = 222 To 236
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
            End If

            If values(i1) = "2年" Then
                i1 += 1
                For i2 As Integer = 237 To 251
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
            End If

            If values(i1) = "3年" Then
                i1 += 1
                For i2 As Integer = 252 To 266
                    Me.Controls("TextBox" + i2.ToString).Text = values(i1)
                    i1 += 1
                Next
            End If
            ' Unlike BasicdataRead, this path neither recolors Form1.Button15 nor clears yobiok in
            ' the Catch.
            yobiok = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "呼込できませんでした。")
        Finally
            If Not streamReader Is Nothing Then
                streamReader.Close()
                streamReader.Dispose()
            End If
        End Try
    End Sub
    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        Dim StpathN As String = System.IO.Path.GetFullPath(".\Data\basicdata.txt")
        Dim StpathN1 As String = System.IO.Path.GetFullPath(".\Data\basicdatabackup.txt")
        ' The backup is taken before the save dialog opens, so it is refreshed even if the user
        ' then cancels or saves elsewhere; the old backup is deleted first because File.Copy
        ' without an overwrite flag throws when the target exists.
        If File.Exists(StpathN1) And File.Exists(StpathN) Then
            File.Delete(StpathN1)
            File.Copy(StpathN, StpathN1)
        Else
            ' With no basicdata.txt neither branch copies, and any existing backup stays as it
            ' was.
            If File.Exists(StpathN) And Not File.Exists(StpathN1) Then
                File.Copy(StpathN, StpathN1)
            End If
        End If

        ' Taken when the button is pressed, not when writing finishes; this format contains no
        ' comma, so it stays a single field, values(1), which Button20_Click shows for
        ' confirmation.
        Dim daytime As String = Now.ToString("yyyy/MM/dd HH:mm:ss")


        Dim streamWriter As System.IO.StreamWriter
        streamWriter = Nothing

        'CSVファイルを開(作成)する
        Dim initialDirectory As String
        initialDirectory = System.IO.Path.GetFullPath(".\Data\")

        Dim saveFileDialog1 As New SaveFileDialog

        ' Proposes the default file by full path, so saving without changing the name replaces the
        ' file BasicdataRead loads on startup.
        saveFileDialog1.FileName = initialDirectory & "basicdata.txt"

        'ダイアログボックスのタイトル
        saveFileDialog1.InitialDirectory = initialDirectory
        saveFileDialog1.Title =
            "保存するファイルを選択してください"

        If saveFileDialog1.ShowDialog() =
            System.Windows.Forms.DialogResult.OK Then
        Else
            Return
        End If

        Try
            ' False means overwrite: an existing file is truncated, not appended to.
            streamWriter = New System.IO.StreamWriter(
                saveFileDialog1.FileName, False,
                System.Text.Encoding.GetEncoding("utf-8"))

            ' Every field, the last included, is followed by a comma, which is why a reader's
            ' Split yields one trailing empty element; text containing a comma becomes two fields
            ' and shifts every later index, so later sections fail their marker checks when
            ' loaded.
            streamWriter.Write(TextBox125.Text + ",")
            streamWriter.Write(daytime + ",")
            streamWriter.Write("1年教科,")
            For i1 As Integer = 1 To 23
                streamWriter.Write(Me.Controls("TextBox" + i1.ToString).Text + ",")
            Next
            streamWriter.Write("学級,")
            For i1 As Integer = 101 To 124
                streamWriter.Write(Me.Controls("TextBox" + i1.ToString).Text + ",")
            Next
            streamWriter.Write("教員,")
            For i1 As Integer = 44 To 100
                streamWriter.Write(Me.Controls("TextBox" + i1.ToString).Text + ",")
            Next
            streamWriter.Write("教室,")
            For i1 As Integer = 24 To 43
                streamWriter.Write(Me.Controls("TextBox" + i1.ToString).Text + ",")
            Next
            streamWriter.Write("2年教科,")
            For i1 As Integer = 126 To 148
                streamWriter.Write(Me.Controls("TextBox" + i1.ToString).Text + ",")
            Next
            streamWriter.Write("3年教科,")
            For i1 As Integer = 149 To 171
                streamWriter.Write(Me.Controls("TextBox" + i1.ToString).Text + ",")
            Next
            streamWriter.Write("自動固定,")
            For i1 As Integer = 172 To 177
                streamWriter.Write(Me.Controls("TextBox" + i1.ToString).Text + ",")
            Next

            ' One marker then two runs, mirroring the reader's 同教科処理 section.
            streamWriter.Write("同教科処理,")
            For i1 As Integer = 178 To 189
                streamWriter.Write(Me.Controls("TextBox" + i1.ToString).Text + ",")
            Next
            For i1 As Integer = 190 To 201
                streamWriter.Write(Me.Controls("TextBox" + i1.ToString).Text + ",")
            Next
            streamWriter.Write("集計処理,")
            For i1 As Integer = 202 To 221
                streamWriter.Write(Me.Controls("TextBox" + i1.ToString).Text + ",")
            Next
            ' The year blocks include their total boxes, so the saved file carries the totals as
            ' they stood when saved.
            streamWriter.Write("1年,")
            For i1 As Integer = 222 To 236
                streamWriter.Write(Me.Controls("TextBox" + i1.ToString).Text + ",")
            Next
            streamWriter.Write("2年,")
            For i1 As Integer = 237 To 251
                streamWriter.Write(Me.Controls("TextBox" + i1.ToString).Text + ",")
            Next
            streamWriter.Write("3年,")
            For i1 As Integer = 252 To 266
                streamWriter.Write(Me.Controls("TextBox" + i1.ToString).Text + ",")
            Next


        Catch ex As Exception
            MessageBox.Show(ex.Message, "保存できませんでした。")
        End Try
        ' Close runs after the Try whether writing succeeded or not and flushes what was buffered,
        ' so after an error the file holds the fields written before it.
        If Not streamWriter Is Nothing Then
            streamWriter.Close()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Hands off to Form3反映 on the default Form1 instance.
        Form1.Form3反映()
    End Sub

    ' 1年部・2年部・3年部（TextBox44–62, 63–81, 82–100、上から詰めて入れる）の教員名の数と、その合計。
    Public num As Integer
    Public num1 As Integer
    Public num2 As Integer
    Public num3 As Integer

    ''' <summary>
    ''' Counts every non-empty box in each block independently, so a gap between names does not stop
    ''' the count and a box of spaces counts as a name; for example names in TextBox44–48 and
    ''' TextBox63 give num1 = 5, num2 = 1, num3 = 0, num = 6.
    ''' </summary>
    Public Sub 教員数()
        num1 = 0
        num2 = 0
        num3 = 0
        ' Each pass reaches one box per block: offsets 43, 62 and 81 plus i = 1..19 cover 44–62,
        ' 63–81 and 82–100.
        For i = 1 To 19
            If Controls("TextBox" & (43 + i).ToString).Text <> "" Then num1 += 1
            If Controls("TextBox" & (62 + i).ToString).Text <> "" Then num2 += 1
            If Controls("TextBox" & (81 + i).ToString).Text <> "" Then num3 += 1
        Next
        ' All three counters are reset at the start, so num always reflects the boxes as they are
        ' now, not earlier calls.
        num = num1 + num2 + num3
    End Sub

    ''' <summary>
    ''' 1年・2年・3年の年間時数（TextBox222–235, 237–250, 252–265）の合計を TextBox236, 251, 266 に出す。
    ''' 数でない欄は 0 と数える。
    ''' </summary>
    Private Sub 年間時数表()
        ' InitializeComponent sets these boxes before it adds them to Controls.
        If Controls("TextBox266") Is Nothing Then Exit Sub
        ' c is the first box of a year block; boxes c to c + 13 are summed and c + 14 receives the
        ' total.
        For Each c In {222, 237, 252}
            Dim sum As Integer = 0
            For i = c To c + 13
                Dim v As Integer
                ' A failed parse adds nothing, and negative numbers parse and subtract; for c =
                ' 222, texts "35" and "x" with twelve blanks give 35, which TextBox236 then shows.
                If Integer.TryParse(Controls("TextBox" & i.ToString).Text, v) Then sum += v
            Next
            Controls("TextBox" & (c + 14).ToString).Text = sum.ToString
        Next
    End Sub

End Class
