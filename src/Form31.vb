' Lays out a print page from several image sources. Eight numbered rectangular slots are each
' positioned by four digit-only text boxes. Each slot can be outlined, filled and blanked on a
' 1350×950 preview bitmap shown in PictureBox1. Every fill or blank is repeated on a 2700×1950
' canvas at doubled coordinates, and it is the canvas, not the preview, that is printed or copied
' to the clipboard. Slots 1–4 take captures of picture boxes on Form19, Form28 and Form21 or the
' canvas of Form29, slots 5–8 take image files from a data folder, and a mouse drag over the
' preview pastes the clipboard image into the dragged rectangle on both bitmaps. Text box values
' are written to a backup file on close and read back by AutoLoad on load; those assignments fire
' the TextChanged handlers, which are what fill the slot fields.
Imports System.IO
Imports System.Drawing.Printing

Public Class Form31

    ''' <summary>
    ''' The bitmap that gets printed and copied; handlers draw on it through gc at twice the preview
    ''' coordinates, so a slot at (10, 20) sized 100×50 on the preview lands at (20, 40) sized
    ''' 200×100 here. Its width is exactly twice img's, its height 50 pixels more than twice.
    ''' </summary>
    Public canvas As New Bitmap(2700, 1950)
    ''' <summary>
    ''' Preview bitmap assigned to PictureBox1.Image and drawn through g in the coordinates typed
    ''' into the text boxes, including the colored outlines that are never drawn on canvas.
    ''' </summary>
    Dim img As New Bitmap(1350, 950)
    ''' <summary>
    ''' Field initializers like this one read other forms' default instances while Form31 is being
    ''' constructed, so those forms are created at that moment if they don't exist yet, and these
    ''' bitmap sizes are fixed from their controls at that time, not when a button is pressed.
    ''' </summary>
    Dim img1 As New Bitmap(Form16.DataGridView1.Width, Form16.DataGridView1.Height + Form1.atai3 + Form1.atai4)
    ''' <summary>
    ''' Receives the Form19 capture in Button2 and 印刷拡大 and is then scaled into slot 1; it keeps the
    ''' size Form19's picture box had when this form was constructed.
    ''' </summary>
    Dim img2 As New Bitmap(Form19.PictureBox1.Width, Form19.PictureBox1.Height)
    Dim img3 As New Bitmap(Form29.PictureBox1.Width, Form29.PictureBox1.Height)
    ''' <summary>
    ''' One Graphics per bitmap, created once and reused by every handler; gc and g are disposed in
    ''' Form31_FormClosed together with their bitmaps.
    ''' </summary>
    Dim gc As Graphics = Graphics.FromImage(canvas)
    Dim g As Graphics = Graphics.FromImage(img)
    Dim g1 As Graphics = Graphics.FromImage(img1)
    Dim g2 As Graphics = Graphics.FromImage(img2)
    Dim g3 As Graphics = Graphics.FromImage(img3)

    Dim img4 As New Bitmap(Form16.DataGridView1.Width - 20, Form16.DataGridView1.Height - 30)
    Dim g4 As Graphics = Graphics.FromImage(img4)

    ''' <summary>
    ''' Slot geometry in preview pixels: slot n uses xn, yn, wn, hn, filled by TextChanged handlers
    ''' (slot 1 from TextBox1–4, slot 2 from TextBox5–8, slot 3 from TextBox9–12, slot 4 from
    ''' TextBox13–16, slot 5 from TextBox19–22, slot 6 from TextBox24–27, slot 7 from TextBox29–32,
    ''' slot 8 from TextBox33–36) and doubled wherever canvas is drawn.
    ''' </summary>
    Private x1, x2, x3, x4, x5, x6, x7, x8 As Integer
    Private y1, y2, y3, y4, y5, y6, y7, y8 As Integer
    Private w1, w2, w3, w4, w5, w6, w7, w8 As Integer
    Private h1, h2, h3, h4, h5, h6, h7, h8 As Integer

    ''' <summary>
    ''' Outline colors: slot 1 green, slots 2, 6 and 8 red, slots 3, 5 and 7 blue, slot 4 yellow;
    ''' white is used to paint an outline back out before a slot is filled from another form.
    ''' </summary>
    Dim penw As New Pen(Color.White, 1)
    Dim peng As New Pen(Color.Green, 1)
    Dim penb As New Pen(Color.Blue, 1)
    Dim penr As New Pen(Color.Red, 1)
    Dim peny As New Pen(Color.Yellow, 1)

    ''' <summary>
    ''' Drag state for pasting: point1 and point2 are the drag start and current end in PictureBox1
    ''' coordinates, which match img pixels while the picture box shows img unscaled; the b versions
    ''' are the same points doubled for canvas.
    ''' </summary>
    Private point1, point2 As Point
    Private point1b, point2b As Point
    ''' <summary>
    ''' True between a left-button press and release on PictureBox1; MouseMove only updates the
    ''' selection while it is set.
    ''' </summary>
    Private isSelecting As Boolean = False
    Private selectRect As Rectangle
    Private selectRectb As Rectangle

#Region "数値のみ"
    ''' <summary>
    ''' Marks every character outside '0'–'9', control characters and the minus sign included, as
    ''' handled so the text box does not insert it; typed slot values are therefore non-negative
    ''' whole numbers. Text assigned from code, as in AutoLoad, does not pass through this filter.
    ''' The same handler is repeated for each numeric box.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

#End Region

#Region "数値のみ"
    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox2.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

#End Region

#Region "数値のみ"
    Private Sub TextBox3_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox3.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

#End Region

#Region "数値のみ"
    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox4.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

#End Region

#Region "数値のみ"
    Private Sub TextBox5_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox5.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

#End Region

#Region "数値のみ"
    Private Sub TextBox6_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox6.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

#End Region

#Region "数値のみ"
    Private Sub TextBox7_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox7.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

#End Region

#Region "数値のみ"
    Private Sub TextBox8_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox8.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

#End Region

#Region "数値のみ"
    Private Sub TextBox9_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox9.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

#End Region

#Region "数値のみ"
    Private Sub TextBox10_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox10.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

#End Region

#Region "数値のみ"
    Private Sub TextBox11_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox11.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

#End Region

#Region "数値のみ"
    Private Sub TextBox12_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox12.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

#End Region

#Region "数値のみ"
    Private Sub TextBox13_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox13.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

#End Region

#Region "数値のみ"
    Private Sub TextBox14_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox14.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

#End Region

#Region "数値のみ"
    Private Sub TextBox15_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox15.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

#End Region

#Region "数値のみ"
    Private Sub TextBox16_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox16.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

#End Region

    ''' <summary>
    ''' An emptied box is reset to "0" before parsing; that assignment raises this handler again,
    ''' which parses "0", and the outer call then parses "0" too, so clearing a box sets the field
    ''' to 0. Values above 1073741823 still parse but overflow when doubled for canvas. Every
    ''' coordinate box uses this same pattern.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Text = "" Then
            TextBox1.Text = "0"
        End If
        x1 = Integer.Parse(TextBox1.Text)
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        If TextBox2.Text = "" Then
            TextBox2.Text = "0"
        End If
        y1 = Integer.Parse(TextBox2.Text)
    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        If TextBox3.Text = "" Then
            TextBox3.Text = "0"
        End If
        w1 = Integer.Parse(TextBox3.Text)
    End Sub

    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles TextBox4.TextChanged
        If TextBox4.Text = "" Then
            TextBox4.Text = "0"
        End If
        h1 = Integer.Parse(TextBox4.Text)
    End Sub

    ''' <summary>
    ''' Draws the slot 1 outline on the preview only; canvas is untouched, so outlines guide
    ''' placement but are neither printed nor copied. Repeated clicks leave the outline on img until
    ''' the slot is filled or blanked.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        g.DrawRectangle(peng, x1, y1, w1, h1)

        PictureBox1.Image = img
    End Sub

    ''' <summary>
    ''' Fills slot 1 with a capture of Form19's PictureBox1: the capture is copied onto img2, then
    ''' img2 is scaled to the slot on the preview and to the doubled slot on canvas.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Paints over the green outline first: DrawRectangle with width w1 touches columns x1
        ' through x1 + w1, one more column and row than DrawImage fills in the same rectangle, so
        ' with x1 = 10 and w1 = 100 the outline's right edge at column 110 would survive beside an
        ' image covering 10 to 109.
        g.DrawRectangle(penw, x1, y1, w1, h1)
        Dim bmp As New Bitmap(Form19.PictureBox1.Width * 2, Form19.PictureBox1.Height * 2)
        Form19.PictureBox1.DrawToBitmap(bmp, New Rectangle(0, 0, Form19.PictureBox1.Width * 2, Form19.PictureBox1.Height * 2))
        g2.DrawImage(bmp, 0, 0)
        bmp.Dispose()
        ' The whole of img2 is the source, so the capture is stretched to w1 × h1 regardless of
        ' its own aspect ratio.
        g.DrawImage(img2, x1, y1, w1, h1)
        gc.DrawImage(img2, x1 * 2, y1 * 2, w1 * 2, h1 * 2)
        PictureBox1.Image = img
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        g.DrawRectangle(penr, x2, y2, w2, h2)
        PictureBox1.Image = img
    End Sub

    ''' <summary>
    ''' Fills slot 2 straight from Form29's canvas bitmap with no capture step, so whatever Form29
    ''' has drawn into that bitmap so far is what appears.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        g.DrawRectangle(penw, x2, y2, w2, h2)

        g.DrawImage(Form29.canvas, x2, y2, w2, h2)
        gc.DrawImage(Form29.canvas, x2 * 2, y2 * 2, w2 * 2, h2 * 2)
        PictureBox1.Image = img
    End Sub


    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        g.DrawRectangle(penb, x3, y3, w3, h3)
        PictureBox1.Image = img
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        g.DrawRectangle(penw, x3, y3, w3, h3)
        ' Slots 3 and 4 (Button8 and Button11) render the other form's picture box into a
        ' temporary bitmap of its own size, scale it into the slot on both bitmaps, and dispose it
        ' at once, keeping no copy.
        Dim bmp As New Bitmap(Form28.PictureBox1.Width, Form28.PictureBox1.Height)
        Form28.PictureBox1.DrawToBitmap(bmp, New Rectangle(0, 0, Form28.PictureBox1.Width, Form28.PictureBox1.Height))

        g.DrawImage(bmp, x3, y3, w3, h3)
        gc.DrawImage(bmp, x3 * 2, y3 * 2, w3 * 2, h3 * 2)
        bmp.Dispose()
        PictureBox1.Image = img
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        g.DrawRectangle(peny, x4, y4, w4, h4)
        PictureBox1.Image = img
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        g.DrawRectangle(penw, x4, y4, w4, h4)
        Dim bmp As New Bitmap(Form21.PictureBox1.Width, Form21.PictureBox1.Height)
        Form21.PictureBox1.DrawToBitmap(bmp, New Rectangle(0, 0, Form21.PictureBox1.Width, Form21.PictureBox1.Height))
        g.DrawImage(bmp, x4, y4, w4, h4)
        gc.DrawImage(bmp, x4 * 2, y4 * 2, w4 * 2, h4 * 2)
        bmp.Dispose()
        PictureBox1.Image = img
    End Sub

    ''' <summary>
    ''' Blanks slot 1 on both bitmaps at once, keeping preview and canvas in step; Button6, 9, 12,
    ''' 18, 21, 24 and 27 do the same for slots 2–8.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        g.FillRectangle(Brushes.White, x1, y1, w1, h1)
        gc.FillRectangle(Brushes.White, x1 * 2, y1 * 2, w1 * 2, h1 * 2)
        PictureBox1.Image = img
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        g.FillRectangle(Brushes.White, x2, y2, w2, h2)
        gc.FillRectangle(Brushes.White, x2 * 2, y2 * 2, w2 * 2, h2 * 2)
        PictureBox1.Image = img
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        g.FillRectangle(Brushes.White, x3, y3, w3, h3)
        gc.FillRectangle(Brushes.White, x3 * 2, y3 * 2, w3 * 2, h3 * 2)
        PictureBox1.Image = img
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        g.FillRectangle(Brushes.White, x4, y4, w4, h4)
        gc.FillRectangle(Brushes.White, x4 * 2, y4 * 2, w4 * 2, h4 * 2)
        PictureBox1.Image = img
    End Sub

    ''' <summary>
    ''' A left press starts a new selection: both end points collapse onto the press position and
    ''' the old rectangles are emptied, so Paint shows no frame until the mouse moves.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDown
        If e.Button = MouseButtons.Left Then
            isSelecting = True
            point1 = e.Location
            ' Canvas-scale twin of point1, doubled at once so selectRectb stays in step with
            ' selectRect; a press at (30, 15) gives (60, 30).
            point1b = New Point(e.Location.X * 2, e.Location.Y * 2)
            point2 = e.Location
            point2b = New Point(e.Location.X * 2, e.Location.Y * 2)
            selectRect = Rectangle.Empty
            selectRectb = Rectangle.Empty
            PictureBox1.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' While dragging, the end point follows the cursor and Invalidate makes PictureBox1_Paint
    ''' redraw the red frame at the new size.
    ''' </summary>
    Private Sub PictureBox1_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseMove
        If isSelecting Then
            point2 = e.Location
            point2b = New Point(e.Location.X * 2, e.Location.Y * 2)
            selectRect = GetRectangle(point1, point2)
            selectRectb = GetRectangle(point1b, point2b)

            PictureBox1.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Normalizes two corners into a rectangle with non-negative size, so a drag in any direction
    ''' works: (50, 40) to (20, 70) gives X 20, Y 40, width 30, height 30. Equal coordinates give a
    ''' width or height of 0.
    ''' </summary>
    Private Function GetRectangle(ByVal p1 As Point, ByVal p2 As Point) As Rectangle
        Return New Rectangle(
            Math.Min(p1.X, p2.X),
            Math.Min(p1.Y, p2.Y),
            Math.Abs(p1.X - p2.X),
            Math.Abs(p1.Y - p2.Y))
    End Function

    ''' <summary>
    ''' Release fixes the final rectangle and hands over to 処理 for pasting; a plain click without
    ''' movement still reaches 処理, with a rectangle of zero width and height.
    ''' </summary>
    Private Sub PictureBox1_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseUp
        If e.Button = MouseButtons.Left Then
            isSelecting = False
            point2 = e.Location
            point2b = New Point(e.Location.X * 2, e.Location.Y * 2)
            selectRect = GetRectangle(point1, point2)
            selectRectb = GetRectangle(point1b, point2b)
            PictureBox1.Invalidate()
            処理()

        End If
    End Sub

    ''' <summary>
    ''' Draws the selection frame on the control surface during painting, over the displayed image,
    ''' so it never enters img or canvas; zero-width or zero-height selections are skipped.
    ''' </summary>
    Private Sub PictureBox1_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox1.Paint
        If selectRect.Width > 0 AndAlso selectRect.Height > 0 Then
            Using p As New Pen(Color.Red, 1)
                e.Graphics.DrawRectangle(p, selectRect)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Pastes the clipboard image into the last dragged rectangle after an OK/Cancel confirmation,
    ''' stretched to it on img and to its doubled twin on canvas. Without an image it only informs
    ''' the user. Errors from the clipboard or drawing are caught and shown, and the preview is
    ''' reassigned in every case.
    ''' </summary>
    Sub 処理()
        Try

            ' クリップボードからコピーされた画像を取得し、 選択された範囲に描画
            If My.Computer.Clipboard.ContainsImage() Then
                Dim result As DialogResult
                result = MessageBox.Show("貼り付けますか", "確認", MessageBoxButtons.OKCancel)
                If result = DialogResult.OK Then
                    ' Rebuilds the rectangle from the stored points rather than reading
                    ' selectRect; MouseUp has just set both, so the result is the same. The image
                    ' is stretched without keeping its aspect ratio.
                    g.DrawImage(My.Computer.Clipboard.GetImage(), GetRectangle(point1, point2))
                    gc.DrawImage(My.Computer.Clipboard.GetImage(), GetRectangle(point1b, point2b))
                End If
            Else
                MessageBox.Show("クリップボードに画像がありません。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show("画像貼り付け中にエラーが発生しました: " & ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        PictureBox1.Image = img
    End Sub

    ''' <summary>
    ''' Saves the clipboard image as JPEG to a file picked in a save dialog that starts in the data
    ''' folder and suggests TextBox17's text as the name. Returns early if the clipboard holds no
    ''' image or the dialog is not confirmed; errors are shown rather than raised.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click

        Try
            ' クリップボードから画像を取得
            Dim img As Image = Clipboard.GetImage()
            ' The local img declared above hides the preview field within this handler; Nothing
            ' here means the clipboard holds no image.
            If img Is Nothing Then
                MessageBox.Show("クリップボードに画像データがありません。")
                Return
            End If
            ' GetFullPath resolves the relative path against the process's current directory, not
            ' the program's folder, so the dialogs start wherever the process was launched from.
            Dim initialPath As String = Path.GetFullPath(".\Data\PrintImageData\")

            Dim sfd As New SaveFileDialog()
            sfd.FileName = initialPath + TextBox17.Text
            sfd.InitialDirectory = initialPath
            sfd.Title = "保存するファイルを選択してください"

            'ダイアログを表示し、OKボタン以外がクリックされたときはSubを抜ける
            If sfd.ShowDialog() <> DialogResult.OK Then
                Return
            End If
            ' JPEG形式で保存
            img.Save(sfd.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
            ' The message shows the folder, not the chosen file name; the file is written as JPEG
            ' whatever extension its name carries.
            MessageBox.Show("画像を保存しました: " + initialPath)
        Catch ex As Exception
            MessageBox.Show("エラー: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Loads an image file chosen in an open dialog, suggested from TextBox18, onto the clipboard,
    ''' ready to be pasted by dragging a rectangle on the preview.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Dim initialPath As String = Path.GetFullPath(".\Data\PrintImageData\")
        Dim defD As New OpenFileDialog()
        defD.FileName = initialPath + TextBox18.Text
        defD.InitialDirectory = initialPath
        defD.Title = "呼び込むファイルを選択してください"

        If defD.ShowDialog() = DialogResult.OK Then
            Dim orgImg As Image = Image.FromFile(defD.FileName)
            Clipboard.SetImage(orgImg) ' クリップボードに保存
            ' Image.FromFile keeps the file open until the image is disposed; disposing right
            ' after SetImage releases it.
            orgImg.Dispose()
            MessageBox.Show("画像をクリップボードにセットしました。")
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds canvas from scratch at double scale: it is cleared to white, slots 1–4 are redrawn
    ''' from their live sources, then slot 5 from the file named in TextBox23. Slots 6–8 and pasted
    ''' regions are not redrawn, so after this call they are gone from canvas while still visible on
    ''' the preview.
    ''' </summary>
    Sub 印刷拡大()

        gc.FillRectangle(Brushes.White, 0, 0, 2700, 1950)

        ' The local img1, img3 and img4 hide the fields of the same name; each is a temporary
        ' capture disposed right after use, while img2 is refilled and kept as in Button2.
        Dim img1 As New Bitmap(Form19.PictureBox1.Width * 2, Form19.PictureBox1.Height * 2)
        Form19.PictureBox1.DrawToBitmap(img1, New Rectangle(0, 0, Form19.PictureBox1.Width * 2, Form19.PictureBox1.Height * 2))
        g2.DrawImage(img1, 0, 0)
        img1.Dispose()
        gc.DrawImage(img2, x1 * 2, y1 * 2, w1 * 2, h1 * 2)

        gc.DrawImage(Form29.canvas, x2 * 2, y2 * 2, w2 * 2, h2 * 2)

        Dim img3 As New Bitmap(Form28.PictureBox1.Width, Form28.PictureBox1.Height)
        Form28.PictureBox1.DrawToBitmap(img3, New Rectangle(0, 0, Form28.PictureBox1.Width, Form28.PictureBox1.Height))
        gc.DrawImage(img3, x3 * 2, y3 * 2, w3 * 2, h3 * 2)
        img3.Dispose()

        Dim img4 As New Bitmap(Form21.PictureBox1.Width, Form21.PictureBox1.Height)
        Form21.PictureBox1.DrawToBitmap(img4, New Rectangle(0, 0, Form21.PictureBox1.Width, Form21.PictureBox1.Height))
        gc.DrawImage(img4, x4 * 2, y4 * 2, w4 * 2, h4 * 2)
        img4.Dispose()

        '''' 枠付き画像設定  1'''
        'ファイル開く設定
        Dim s1 As String = System.IO.Path.GetFullPath(".\Data\PrintImageData\" + TextBox23.Text)
        ' A missing file shows a message and stops here, after slots 1–4 have already been
        ' redrawn, so canvas then holds them without slot 5.
        If Not System.IO.File.Exists(s1) Then
            MessageBox.Show(s1 + "ファイルがありません")
            Exit Sub
        End If
        Dim orgImg As Image = Image.FromFile(s1)
        x5 = Integer.Parse(TextBox19.Text)
        y5 = Integer.Parse(TextBox20.Text)
        w5 = Integer.Parse(TextBox21.Text)
        h5 = Integer.Parse(TextBox22.Text)
        gc.DrawImage(orgImg, New Rectangle(x5 * 2, y5 * 2, w5 * 2, h5 * 2))
        orgImg.Dispose()

    End Sub

    ''' <summary>
    ''' Copies the canvas bitmap, not the preview, to the clipboard after a Yes/No question, so
    ''' outlines are not included.
    ''' </summary>
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        Dim dr As DialogResult = MessageBox.Show("クリックボードにコピーしますか？", "",
                  MessageBoxButtons.YesNo,
                  MessageBoxIcon.Information)
        '何が選択されたか調べる
        If dr = DialogResult.Yes Then
            Clipboard.SetDataObject(canvas)
            MessageBox.Show("クリックボードにコピーしました。")
        End If
    End Sub

    Private Sub TextBox19_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox19.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox20_TextChanged(sender As Object, e As EventArgs) Handles TextBox20.TextChanged
        If TextBox20.Text = "" Then
            TextBox20.Text = "0"
        End If
        y5 = Integer.Parse(TextBox20.Text)
    End Sub

    Private Sub TextBox21_TextChanged(sender As Object, e As EventArgs) Handles TextBox21.TextChanged
        If TextBox21.Text = "" Then
            TextBox21.Text = "0"
        End If
        w5 = Integer.Parse(TextBox21.Text)
    End Sub

    Private Sub TextBox22_TextChanged(sender As Object, e As EventArgs) Handles TextBox22.TextChanged
        If TextBox22.Text = "" Then
            TextBox22.Text = "0"
        End If
        h5 = Integer.Parse(TextBox22.Text)
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        g.DrawRectangle(penb, x5, y5, w5, h5)
        PictureBox1.Image = img
    End Sub

    ''' <summary>
    ''' Slots 5–8 (Button17, 20, 23 and 26) each load the file chosen in an open dialog suggested
    ''' from that slot's name box (TextBox23, 28, 37 and 38), reparse the slot's four boxes, draw
    ''' the image stretched into the slot on both bitmaps and dispose it. Cancelling draws nothing
    ''' but still reassigns the preview.
    ''' </summary>
    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        Dim initialPath As String = Path.GetFullPath(".\Data\PrintImageData\")
        Dim defD As New OpenFileDialog()
        defD.FileName = initialPath + TextBox23.Text
        defD.InitialDirectory = initialPath
        defD.Title = "呼び込むファイルを選択してください"

        If defD.ShowDialog() = DialogResult.OK Then
            Dim orgImg As Image = Image.FromFile(defD.FileName)
            x5 = Integer.Parse(TextBox19.Text)
            y5 = Integer.Parse(TextBox20.Text)
            w5 = Integer.Parse(TextBox21.Text)
            h5 = Integer.Parse(TextBox22.Text)
            g.DrawImage(orgImg, x5, y5, w5, h5)
            gc.DrawImage(orgImg, x5 * 2, y5 * 2, w5 * 2, h5 * 2)
            orgImg.Dispose()
        End If
        PictureBox1.Image = img
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        g.FillRectangle(Brushes.White, x5, y5, w5, h5)
        gc.FillRectangle(Brushes.White, x5 * 2, y5 * 2, w5 * 2, h5 * 2)

        PictureBox1.Image = img
    End Sub

    ''' <summary>
    ''' AutoLoad runs first so the restored text boxes set the slot fields before anything is drawn;
    ''' canvas is then cleared to white, because a new Bitmap starts fully transparent and would
    ''' print or copy with a transparent background.
    ''' </summary>
    Private Sub Form31_Load(sender As Object, e As EventArgs) Handles Me.Load

        AutoLoad()

        gc.FillRectangle(Brushes.White, 0, 0, 2700, 1950)


    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        g.DrawRectangle(penr, x6, y6, w6, h6)
        PictureBox1.Image = img
    End Sub

    Private Sub TextBox24_TextChanged(sender As Object, e As EventArgs) Handles TextBox24.TextChanged
        If TextBox24.Text = "" Then
            TextBox24.Text = "0"
        End If
        x6 = Integer.Parse(TextBox24.Text)
    End Sub

    Private Sub TextBox25_TextChanged(sender As Object, e As EventArgs) Handles TextBox25.TextChanged
        If TextBox25.Text = "" Then
            TextBox25.Text = "0"
        End If
        y6 = Integer.Parse(TextBox25.Text)
    End Sub

    Private Sub TextBox26_TextChanged(sender As Object, e As EventArgs) Handles TextBox26.TextChanged
        If TextBox26.Text = "" Then
            TextBox26.Text = "0"
        End If
        w6 = Integer.Parse(TextBox26.Text)
    End Sub

    Private Sub TextBox27_TextChanged(sender As Object, e As EventArgs) Handles TextBox27.TextChanged
        If TextBox27.Text = "" Then
            TextBox27.Text = "0"
        End If
        h6 = Integer.Parse(TextBox27.Text)
    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        g.FillRectangle(Brushes.White, x6, y6, w6, h6)
        gc.FillRectangle(Brushes.White, x6 * 2, y6 * 2, w6 * 2, h6 * 2)
        PictureBox1.Image = img
    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        Dim initialPath As String = Path.GetFullPath(".\Data\PrintImageData\")
        Dim defD As New OpenFileDialog()
        defD.FileName = initialPath + TextBox28.Text
        defD.InitialDirectory = initialPath
        defD.Title = "呼び込むファイルを選択してください"

        If defD.ShowDialog() = DialogResult.OK Then
            Dim orgImg As Image = Image.FromFile(defD.FileName)
            x6 = Integer.Parse(TextBox24.Text)
            y6 = Integer.Parse(TextBox25.Text)
            w6 = Integer.Parse(TextBox26.Text)
            h6 = Integer.Parse(TextBox27.Text)
            g.DrawImage(orgImg, x6, y6, w6, h6)
            gc.DrawImage(orgImg, x6 * 2, y6 * 2, w6 * 2, h6 * 2)
            orgImg.Dispose()
        End If
        PictureBox1.Image = img
    End Sub

    Private Sub TextBox29_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox29.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox30_TextChanged(sender As Object, e As EventArgs) Handles TextBox30.TextChanged
        If TextBox30.Text = "" Then
            TextBox30.Text = "0"
        End If
        y7 = Integer.Parse(TextBox30.Text)
    End Sub

    Private Sub TextBox31_TextChanged(sender As Object, e As EventArgs) Handles TextBox31.TextChanged
        If TextBox31.Text = "" Then
            TextBox31.Text = "0"
        End If
        w7 = Integer.Parse(TextBox31.Text)
    End Sub

    Private Sub TextBox32_TextChanged(sender As Object, e As EventArgs) Handles TextBox32.TextChanged
        If TextBox32.Text = "" Then
            TextBox32.Text = "0"
        End If
        h7 = Integer.Parse(TextBox32.Text)
    End Sub

    Private Sub TextBox33_TextChanged(sender As Object, e As EventArgs) Handles TextBox33.TextChanged
        If TextBox33.Text = "" Then
            TextBox33.Text = "0"
        End If
        x8 = Integer.Parse(TextBox33.Text)
    End Sub

    Private Sub TextBox34_TextChanged(sender As Object, e As EventArgs) Handles TextBox34.TextChanged
        If TextBox34.Text = "" Then
            TextBox34.Text = "0"
        End If
        y8 = Integer.Parse(TextBox34.Text)
    End Sub

    Private Sub TextBox35_TextChanged(sender As Object, e As EventArgs) Handles TextBox35.TextChanged
        If TextBox35.Text = "" Then
            TextBox35.Text = "0"
        End If
        w8 = Integer.Parse(TextBox35.Text)
    End Sub

    Private Sub TextBox36_TextChanged(sender As Object, e As EventArgs) Handles TextBox36.TextChanged
        If TextBox36.Text = "" Then
            TextBox36.Text = "0"
        End If
        h8 = Integer.Parse(TextBox36.Text)
    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        g.DrawRectangle(penb, x7, y7, w7, h7)
        PictureBox1.Image = img
    End Sub

    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        g.DrawRectangle(penr, x8, y8, w8, h8)
        PictureBox1.Image = img
    End Sub

    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        g.FillRectangle(Brushes.White, x7, y7, w7, h7)
        gc.FillRectangle(Brushes.White, x7 * 2, y7 * 2, w7 * 2, h7 * 2)
        PictureBox1.Image = img
    End Sub

    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        g.FillRectangle(Brushes.White, x8, y8, w8, h8)
        gc.FillRectangle(Brushes.White, x8 * 2, y8 * 2, w8 * 2, h8 * 2)
        PictureBox1.Image = img
    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        Dim initialPath As String = Path.GetFullPath(".\Data\PrintImageData\")
        Dim defD As New OpenFileDialog()
        defD.FileName = initialPath + TextBox37.Text
        defD.InitialDirectory = initialPath
        defD.Title = "呼び込むファイルを選択してください"

        If defD.ShowDialog() = DialogResult.OK Then
            Dim orgImg As Image = Image.FromFile(defD.FileName)
            x7 = Integer.Parse(TextBox29.Text)
            y7 = Integer.Parse(TextBox30.Text)
            w7 = Integer.Parse(TextBox31.Text)
            h7 = Integer.Parse(TextBox32.Text)
            g.DrawImage(orgImg, x7, y7, w7, h7)
            gc.DrawImage(orgImg, x7 * 2, y7 * 2, w7 * 2, h7 * 2)
            orgImg.Dispose()
        End If
        PictureBox1.Image = img
    End Sub

    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        Dim initialPath As String = Path.GetFullPath(".\Data\PrintImageData\")
        Dim defD As New OpenFileDialog()
        defD.FileName = initialPath + TextBox38.Text
        defD.InitialDirectory = initialPath
        defD.Title = "呼び込むファイルを選択してください"

        If defD.ShowDialog() = DialogResult.OK Then
            Dim orgImg As Image = Image.FromFile(defD.FileName)
            x8 = Integer.Parse(TextBox33.Text)
            y8 = Integer.Parse(TextBox34.Text)
            w8 = Integer.Parse(TextBox35.Text)
            h8 = Integer.Parse(TextBox36.Text)
            g.DrawImage(orgImg, x8, y8, w8, h8)
            gc.DrawImage(orgImg, x8 * 2, y8 * 2, w8 * 2, h8 * 2)
            orgImg.Dispose()
        End If
        PictureBox1.Image = img
    End Sub

    ''' <summary>
    ''' Prints canvas on one landscape page: the print dialog picks the printer, then the page setup
    ''' dialog, preset to margins of 50 hundredths of an inch on every side, can adjust the page;
    ''' printing starts only if both are confirmed.
    ''' </summary>
    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        '印刷ドキュメントの作成
        Dim pd As New Printing.PrintDocument
        AddHandler pd.PrintPage, AddressOf pd_PrintPage
        'ダイアログの作成、初期設定
        Dim pdy As New PrintDialog
        pdy.Document = pd
        Dim psd As New PageSetupDialog
        psd.Document = pd
        psd.PageSettings.Margins.Top = 50
        psd.PageSettings.Margins.Bottom = 50
        psd.PageSettings.Margins.Right = 50
        psd.PageSettings.Margins.Left = 50
        psd.PageSettings.Landscape = True
        If pdy.ShowDialog = DialogResult.OK Then
            If psd.ShowDialog = DialogResult.OK Then
                pd.Print()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stretches the whole canvas into the margin rectangle without keeping its aspect ratio: on an
    ''' 1100 × 850 landscape page with half-inch margins the area is 1000 × 750, a 4:3 shape, while
    ''' canvas is 2700 × 1950, about 1.38:1, so the printed image is squeezed slightly horizontally.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        'ページの印刷可能領域を取得
        Dim marginBounds As Rectangle = e.MarginBounds
        '印刷する内容を描く
        e.Graphics.DrawImage(canvas, marginBounds)
        '次ページへ送らない
        e.HasMorePages = False
    End Sub

    Private Sub TextBox30_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox30.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Saves all 38 text boxes as one comma-separated line, prefixed by the save time, overwriting
    ''' the backup file, then releases the drawing objects. AutoLoad reads the values back by
    ''' position, so the order written here must match the order read there exactly; a new box must
    ''' be added at the same place in both.
    ''' </summary>
    Private Sub Form31_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        '終了時にバックアップ書込

        Dim nowText As String
        ' In this format "/" and ":" stand for the current culture's date and time separators;
        ' AutoLoad skips the timestamp.
        nowText = Now.ToString("yyyy/MM/dd HH:mm:ss")

        Dim sw As StreamWriter = Nothing
        '書き込むBackUpファイル名
        Dim s01 As String = System.IO.Path.GetFullPath(".\Data\LastTime\PrintFreeDataBackup01.txt")
        Try
            'BackUpファイル名、ファイルに書込み設定
            sw = New StreamWriter(s01, False, System.Text.Encoding.GetEncoding("utf-8"))

            ' Every value, the last included, is followed by a comma, so the line ends with a
            ' comma and splitting it yields 40 parts: the time, the 38 values and an empty last
            ' part. A comma inside a value, possible in the unfiltered file-name boxes, would
            ' shift every later value on reload.
            sw.Write(nowText + ",")
            sw.Write(TextBox1.Text + ",")
            sw.Write(TextBox2.Text + ",")
            sw.Write(TextBox3.Text + ",")
            sw.Write(TextBox4.Text + ",")

            sw.Write(TextBox5.Text + ",")
            sw.Write(TextBox6.Text + ",")
            sw.Write(TextBox7.Text + ",")
            sw.Write(TextBox8.Text + ",")

            sw.Write(TextBox9.Text + ",")
            sw.Write(TextBox10.Text + ",")
            sw.Write(TextBox11.Text + ",")
            sw.Write(TextBox12.Text + ",")

            sw.Write(TextBox13.Text + ",")
            sw.Write(TextBox14.Text + ",")
            sw.Write(TextBox15.Text + ",")
            sw.Write(TextBox16.Text + ",")

            sw.Write(TextBox17.Text + ",")
            sw.Write(TextBox18.Text + ",")

            sw.Write(TextBox19.Text + ",")
            sw.Write(TextBox20.Text + ",")
            sw.Write(TextBox21.Text + ",")
            sw.Write(TextBox22.Text + ",")
            sw.Write(TextBox23.Text + ",")
            sw.Write(TextBox24.Text + ",")
            sw.Write(TextBox25.Text + ",")
            sw.Write(TextBox26.Text + ",")
            sw.Write(TextBox27.Text + ",")
            sw.Write(TextBox28.Text + ",")

            sw.Write(TextBox29.Text + ",")
            sw.Write(TextBox30.Text + ",")
            sw.Write(TextBox31.Text + ",")
            sw.Write(TextBox32.Text + ",")
            sw.Write(TextBox33.Text + ",")
            sw.Write(TextBox34.Text + ",")
            sw.Write(TextBox35.Text + ",")
            sw.Write(TextBox36.Text + ",")
            sw.Write(TextBox37.Text + ",")
            sw.Write(TextBox38.Text + ",")

            sw.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "保存できませんでした。")
        End Try

        'リソースの解放
        gc.Dispose()
        ' canvas is disposed after gc, which draws on it, and img after g; from here on those
        ' bitmaps can't be used, so nothing may draw on or print this instance once it has closed.
        canvas.Dispose()

        g.Dispose()
        img.Dispose()

        Form19.Button9.Hide()
    End Sub

    Private Sub TextBox31_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox31.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox32_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox32.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox33_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox33.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox34_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox34.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox35_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox35.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox36_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox36.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox29_TextChanged(sender As Object, e As EventArgs) Handles TextBox29.TextChanged
        If TextBox29.Text = "" Then
            TextBox29.Text = "0"
        End If
        x7 = Integer.Parse(TextBox29.Text)
    End Sub

    Private Sub TextBox24_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox24.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox25_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox25.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox26_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox26.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox27_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox27.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox21_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox21.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox20_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox20.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox22_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox22.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox19_TextChanged(sender As Object, e As EventArgs) Handles TextBox19.TextChanged
        If TextBox19.Text = "" Then
            TextBox19.Text = "0"
        End If
        x5 = Integer.Parse(TextBox19.Text)
    End Sub

    Private Sub TextBox5_TextChanged(sender As Object, e As EventArgs) Handles TextBox5.TextChanged
        If TextBox5.Text = "" Then
            TextBox5.Text = "0"
        End If
        x2 = Integer.Parse(TextBox5.Text)
    End Sub

    Private Sub TextBox6_TextChanged(sender As Object, e As EventArgs) Handles TextBox6.TextChanged
        If TextBox6.Text = "" Then
            TextBox6.Text = "0"
        End If
        y2 = Integer.Parse(TextBox6.Text)
    End Sub

    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TextBox7.TextChanged
        If TextBox7.Text = "" Then
            TextBox7.Text = "0"
        End If
        w2 = Integer.Parse(TextBox7.Text)
    End Sub

    Private Sub TextBox8_TextChanged(sender As Object, e As EventArgs) Handles TextBox8.TextChanged
        If TextBox8.Text = "" Then
            TextBox8.Text = "0"
        End If
        h2 = Integer.Parse(TextBox8.Text)
    End Sub

    Private Sub TextBox9_TextChanged(sender As Object, e As EventArgs) Handles TextBox9.TextChanged
        If TextBox9.Text = "" Then
            TextBox9.Text = "0"
        End If
        x3 = Integer.Parse(TextBox9.Text)
    End Sub

    Private Sub TextBox10_TextChanged(sender As Object, e As EventArgs) Handles TextBox10.TextChanged
        If TextBox10.Text = "" Then
            TextBox10.Text = "0"
        End If
        y3 = Integer.Parse(TextBox10.Text)
    End Sub

    Private Sub TextBox11_TextChanged(sender As Object, e As EventArgs) Handles TextBox11.TextChanged
        If TextBox11.Text = "" Then
            TextBox11.Text = "0"
        End If
        w3 = Integer.Parse(TextBox11.Text)
    End Sub

    Private Sub TextBox12_TextChanged(sender As Object, e As EventArgs) Handles TextBox12.TextChanged
        If TextBox12.Text = "" Then
            TextBox12.Text = "0"
        End If
        h3 = Integer.Parse(TextBox12.Text)
    End Sub

    Private Sub TextBox13_TextChanged(sender As Object, e As EventArgs) Handles TextBox13.TextChanged
        If TextBox13.Text = "" Then
            TextBox13.Text = "0"
        End If
        x4 = Integer.Parse(TextBox13.Text)
    End Sub

    Private Sub TextBox14_TextChanged(sender As Object, e As EventArgs) Handles TextBox14.TextChanged
        If TextBox14.Text = "" Then
            TextBox14.Text = "0"
        End If
        y4 = Integer.Parse(TextBox14.Text)
    End Sub

    Private Sub TextBox15_TextChanged(sender As Object, e As EventArgs) Handles TextBox15.TextChanged
        If TextBox15.Text = "" Then
            TextBox15.Text = "0"
        End If
        w4 = Integer.Parse(TextBox15.Text)
    End Sub

    Private Sub TextBox16_TextChanged(sender As Object, e As EventArgs) Handles TextBox16.TextChanged
        If TextBox16.Text = "" Then
            TextBox16.Text = "0"
        End If
        h4 = Integer.Parse(TextBox16.Text)
    End Sub

    ''' <summary>
    ''' Restores the 38 text boxes from the first line of the backup file written by
    ''' Form31_FormClosed. Each assignment raises that box's TextChanged handler, so the slot fields
    ''' are set as a side effect, and an empty value becomes "0". A missing file, an empty file
    ''' (ReadLine returns Nothing, so Split fails), a line with too few parts or non-digit text in a
    ''' coordinate box ends in the error message; boxes assigned before the failure keep their new
    ''' text.
    ''' </summary>
    Sub AutoLoad()

        Dim sr As StreamReader = Nothing
        Dim s01 As String = System.IO.Path.GetFullPath(".\Data\LastTime\PrintFreeDataBackup01.txt")
        Try
            sr = New StreamReader(s01, System.Text.Encoding.GetEncoding("utf-8"))
            '一行読み込む
            Dim linein As String = sr.ReadLine()
            ' Splitting on commas without trimming keeps values exactly as written, including the
            ' empty part after the trailing comma, which is never read.
            Dim data As String() = linein.Split(","c)

            '読み込んだものを各コントロールにセット
            Dim i As Integer = 0
            ' Part 0 is the save time and is skipped.
            i += 1
            TextBox1.Text = data(i) : i += 1
            TextBox2.Text = data(i) : i += 1
            TextBox3.Text = data(i) : i += 1
            TextBox4.Text = data(i) : i += 1

            TextBox5.Text = data(i) : i += 1
            TextBox6.Text = data(i) : i += 1
            TextBox7.Text = data(i) : i += 1
            TextBox8.Text = data(i) : i += 1

            TextBox9.Text = data(i) : i += 1
            TextBox10.Text = data(i) : i += 1
            TextBox11.Text = data(i) : i += 1
            TextBox12.Text = data(i) : i += 1

            TextBox13.Text = data(i) : i += 1
            TextBox14.Text = data(i) : i += 1
            TextBox15.Text = data(i) : i += 1
            TextBox16.Text = data(i) : i += 1

            TextBox17.Text = data(i) : i += 1
            TextBox18.Text = data(i) : i += 1

            TextBox19.Text = data(i) : i += 1
            TextBox20.Text = data(i) : i += 1
            TextBox21.Text = data(i) : i += 1
            TextBox22.Text = data(i) : i += 1
            TextBox23.Text = data(i) : i += 1
            TextBox24.Text = data(i) : i += 1
            TextBox25.Text = data(i) : i += 1
            TextBox26.Text = data(i) : i += 1
            TextBox27.Text = data(i) : i += 1
            TextBox28.Text = data(i) : i += 1

            TextBox29.Text = data(i) : i += 1
            TextBox30.Text = data(i) : i += 1
            TextBox31.Text = data(i) : i += 1
            TextBox32.Text = data(i) : i += 1
            TextBox33.Text = data(i) : i += 1
            TextBox34.Text = data(i) : i += 1
            TextBox35.Text = data(i) : i += 1
            TextBox36.Text = data(i) : i += 1
            TextBox37.Text = data(i) : i += 1
            ' After TextBox38, i is 39; the empty 40th part stays unread.
            TextBox38.Text = data(i) : i += 1

        Catch ex As Exception
            MessageBox.Show(ex.Message, "呼込できませんでした。")

        Finally
            ' Close and Dispose release the same file handle; the Finally runs after success and
            ' after a caught error alike, but sr stays Nothing when the file could not be opened.
            If sr IsNot Nothing Then
                sr.Close()
                sr.Dispose()
            End If
        End Try

    End Sub

End Class
