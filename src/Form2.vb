''' <summary>
''' Acts as a palette of up to 23 caption buttons that feed text into Form1. On load, each button's
''' caption and its paired checkbox's label are copied from the matching TextBox on Form3, so Form3
''' must be open first. Clicking a numbered button writes its caption into Form1.TextBox1, mirrors
''' the paired checkbox into Form1.CheckBox1, and then calls Form1.Copywork. A few buttons instead
''' send a fixed symbol, restore Form3, or pass straight through to Form1's SubjectFixed and
''' SubjectCancel. Closing this form brings Form1 to the front.
''' </summary>
Public Class Form2
    ''' <summary>
    ''' Each numbered ButtonN_Click handler repeats the same three steps with its own CheckBoxN, and
    ''' none of them share code, so changing the pairing means editing every handler. Copywork is
    ''' called last so that it runs with both Form1 fields already set.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form1.TextBox1.Text = Button1.Text
        ' The If/Else writes the flag in both directions, so an unchecked box clears a
        ' Form1.CheckBox1 state left over from an earlier click.
        If CheckBox1.Checked = True Then
            Form1.CheckBox1.Checked = True
        Else
            Form1.CheckBox1.Checked = False
        End If
        Form1.Copywork()
    End Sub

    ''' <summary>
    ''' Form1 and Form3 are referenced through Visual Basic default form instances, so the first use
    ''' of Form3 here creates it if it does not yet exist. Its text boxes are the only source of the
    ''' captions set below.
    ''' </summary>
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A hidden Form3 is shown and then minimized, so its controls exist but the window stays
        ' out of the way. An already visible Form3 keeps its current window state.
        If Form3.Visible = False Then
            Form3.Show()
            Form3.WindowState = FormWindowState.Minimized
        End If

        ' Control names are built from the loop index. For example, with i = 5, "TextBox5" on
        ' Form3 supplies the text of both Button5 and CheckBox5. The loop stops at 23, so Button24
        ' and higher keep their designer captions.
        For i As Integer = 1 To 23
            Dim s As String
            s = "TextBox" + i.ToString
            ' The string indexer of Controls searches only direct children and returns Nothing for
            ' an unknown name. A missing or nested control with that name therefore ends Load with
            ' a NullReferenceException.
            Controls("Button" + i.ToString).Text = Form3.Controls(s).Text
            Controls("CheckBox" + i.ToString).Text = Form3.Controls(s).Text
        Next

        ' Keeping the palette topmost leaves it reachable above Form1 and other windows while the
        ' user works in them.
        Me.TopMost = True

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Form1.TextBox1.Text = Button2.Text
        If CheckBox2.Checked = True Then
            Form1.CheckBox1.Checked = True
        Else
            Form1.CheckBox1.Checked = False
        End If
        Form1.Copywork()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Form1.TextBox1.Text = Button3.Text
        If CheckBox3.Checked = True Then
            Form1.CheckBox1.Checked = True
        Else
            Form1.CheckBox1.Checked = False
        End If
        Form1.Copywork()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Form1.TextBox1.Text = Button4.Text
        If CheckBox4.Checked = True Then
            Form1.CheckBox1.Checked = True
        Else
            Form1.CheckBox1.Checked = False
        End If
        Form1.Copywork()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Form1.TextBox1.Text = Button5.Text
        If CheckBox5.Checked = True Then
            Form1.CheckBox1.Checked = True
        Else
            Form1.CheckBox1.Checked = False
        End If
        Form1.Copywork()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Form1.TextBox1.Text = Button6.Text
        If CheckBox6.Checked = True Then
            Form1.CheckBox1.Checked = True
        Else
            Form1.CheckBox1.Checked = False
        End If
        Form1.Copywork()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Form1.TextBox1.Text = Button7.Text
        If CheckBox7.Checked = True Then
            Form1.CheckBox1.Checked = True
        Else
            Form1.CheckBox1.Checked = False
        End If
        Form1.Copywork()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Form1.TextBox1.Text = Button8.Text
        If CheckBox8.Checked = True Then
            Form1.CheckBox1.Checked = True
        Else
            Form1.CheckBox1.Checked = False
        End If
        Form1.Copywork()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Form1.TextBox1.Text = Button9.Text
        If CheckBox9.Checked = True Then
            Form1.CheckBox1.Checked = True
        Else
            Form1.CheckBox1.Checked = False
        End If
        Form1.Copywork()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Form1.TextBox1.Text = Button10.Text
        If CheckBox10.Checked = True Then
            Form1.CheckBox1.Checked = True
        Else
            Form1.CheckBox1.Checked = False
        End If
        Form1.Copywork()
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Form1.TextBox1.Text = Button11.Text
        If CheckBox11.Checked = True Then
            Form1.CheckBox1.Checked = True
        Else
            Form1.CheckBox1.Checked = False
        End If
        Form1.Copywork()
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Form1.TextBox1.Text = Button12.Text
        If CheckBox12.Checked = True Then
            Form1.CheckBox1.Checked = True
        Else
            Form1.CheckBox1.Checked = False
        End If
        Form1.Copywork()
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Form1.TextBox1.Text = Button13.Text
        If CheckBox13.Checked = True Then
            Form1.CheckBox1.Checked = True
        Else
            Form1.CheckBox1.Checked = False
        End If
        Form1.Copywork()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Form1.TextBox1.Text = Button14.Text
        If CheckBox14.Checked = True Then
            Form1.CheckBox1.Checked = True
        Else
            Form1.CheckBox1.Checked = False
        End If
        Form1.Copywork()
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        Form1.TextBox1.Text = Button15.Text
        If CheckBox15.Checked = True Then
            Form1.CheckBox1.Checked = True
        Else
            Form1.CheckBox1.Checked = False
        End If
        Form1.Copywork()
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        Form1.TextBox1.Text = Button16.Text
        If CheckBox16.Checked = True Then
            Form1.CheckBox1.Checked = True
        Else
            Form1.CheckBox1.Checked = False
        End If
        Form1.Copywork()
    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs)
        Form3.Show()
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        Form1.TextBox1.Text = Button17.Text
        If CheckBox17.Checked = True Then
            Form1.CheckBox1.Checked = True
        Else
            Form1.CheckBox1.Checked = False
        End If
        Form1.Copywork()
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        Form1.TextBox1.Text = Button18.Text
        If CheckBox18.Checked = True Then
            Form1.CheckBox1.Checked = True
        Else
            Form1.CheckBox1.Checked = False
        End If
        Form1.Copywork()
    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        Form1.TextBox1.Text = Button19.Text
        If CheckBox19.Checked = True Then
            Form1.CheckBox1.Checked = True
        Else
            Form1.CheckBox1.Checked = False
        End If
        Form1.Copywork()
    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        Form1.TextBox1.Text = Button20.Text
        If CheckBox20.Checked = True Then
            Form1.CheckBox1.Checked = True
        Else
            Form1.CheckBox1.Checked = False
        End If
        Form1.Copywork()
    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        Form1.TextBox1.Text = Button22.Text
        If CheckBox22.Checked = True Then
            Form1.CheckBox1.Checked = True
        Else
            Form1.CheckBox1.Checked = False
        End If
        Form1.Copywork()
    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        Form1.TextBox1.Text = Button23.Text
        If CheckBox23.Checked = True Then
            Form1.CheckBox1.Checked = True
        Else
            Form1.CheckBox1.Checked = False
        End If
        Form1.Copywork()
    End Sub

    ''' <summary>
    ''' Unlike the numbered pairs, this button has no checkbox of its own. It always sends the fixed
    ''' "×" text with Form1.CheckBox1 forced on.
    ''' </summary>
    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        Form1.TextBox1.Text = "×"
        Form1.CheckBox1.Checked = True
        Form1.Copywork()
    End Sub

    ''' <summary>
    ''' This restores Form3 from the minimized state that Load may have left it in, pins it on top,
    ''' and places it 20 pixels from the screen's top and left edges. Text changed there reaches the
    ''' buttons only on this form's next Load, because nothing else here copies it again.
    ''' </summary>
    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        Form3.Show()
        Form3.WindowState = FormWindowState.Normal
        Form3.TopMost = True
        Form3.Top = 20
        Form3.Left = 20
    End Sub

    ''' <summary>
    ''' This is the handler that Button21.Click is wired to. It pairs Button21 with CheckBox21 in
    ''' the same way as the other numbered buttons.
    ''' </summary>
    Private Sub Button21_Click_1(sender As Object, e As EventArgs) Handles Button21.Click
        Form1.TextBox1.Text = Button21.Text
        If CheckBox21.Checked = True Then
            Form1.CheckBox1.Checked = True
        Else
            Form1.CheckBox1.Checked = False
        End If
        Form1.Copywork()
    End Sub

    ''' <summary>
    ''' This passes no data of its own; it simply calls Form1.SubjectFixed.
    ''' </summary>
    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        Form1.SubjectFixed()
    End Sub

    ''' <summary>
    ''' Setting Form1.TopMost on and then straight off raises Form1 to the top of the z-order
    ''' without leaving it pinned there, so Form1 comes to the front once the palette closes.
    ''' </summary>
    Private Sub Form2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Form1.TopMost = True
        Form1.TopMost = False
    End Sub

    ''' <summary>
    ''' Like Button26, this is a bare pass-through, here to Form1.SubjectCancel.
    ''' </summary>
    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        Form1.SubjectCancel()
    End Sub

End Class
