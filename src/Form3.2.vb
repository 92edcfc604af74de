Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TextChanged fires on every keystroke and also when code assigns Text, so the slot is
    ''' overwritten at once, and clearing the box stores an empty string. Slots 0 to 2 are never
    ''' written from this screen.
    ''' </summary>
    Private Sub TextBox204_TextChanged(sender As Object, e As EventArgs) Handles TextBox204.TextChanged
        Form1.kyouka(3) = TextBox204.Text
    End Sub

    Private Sub TextBox205_TextChanged(sender As Object, e As EventArgs) Handles TextBox205.TextChanged
        Form1.kyouka(4) = TextBox205.Text
    End Sub

    Private Sub TextBox206_TextChanged(sender As Object, e As EventArgs) Handles TextBox206.TextChanged
        Form1.kyouka(5) = TextBox206.Text
    End Sub

    Private Sub TextBox207_TextChanged(sender As Object, e As EventArgs) Handles TextBox207.TextChanged
        Form1.kyouka(6) = TextBox207.Text
    End Sub

    Private Sub TextBox208_TextChanged(sender As Object, e As EventArgs) Handles TextBox208.TextChanged
        Form1.kyouka(7) = TextBox208.Text
    End Sub

    Private Sub TextBox209_TextChanged(sender As Object, e As EventArgs) Handles TextBox209.TextChanged
        Form1.kyouka(8) = TextBox209.Text
    End Sub

    Private Sub TextBox210_TextChanged(sender As Object, e As EventArgs) Handles TextBox210.TextChanged
        Form1.kyouka(9) = TextBox210.Text
    End Sub

    Private Sub TextBox211_TextChanged(sender As Object, e As EventArgs) Handles TextBox211.TextChanged
        Form1.kyouka(10) = TextBox211.Text
    End Sub

    Private Sub TextBox212_TextChanged(sender As Object, e As EventArgs) Handles TextBox212.TextChanged
        Form1.kyouka(11) = TextBox212.Text
    End Sub

    Private Sub TextBox213_TextChanged(sender As Object, e As EventArgs) Handles TextBox213.TextChanged
        Form1.kyouka(12) = TextBox213.Text
    End Sub

    Private Sub TextBox214_TextChanged(sender As Object, e As EventArgs) Handles TextBox214.TextChanged
        Form1.kyouka(13) = TextBox214.Text
    End Sub

    Private Sub TextBox215_TextChanged(sender As Object, e As EventArgs) Handles TextBox215.TextChanged
        Form1.kyouka(14) = TextBox215.Text
    End Sub

    Private Sub TextBox216_TextChanged(sender As Object, e As EventArgs) Handles TextBox216.TextChanged
        Form1.kyouka(15) = TextBox216.Text
    End Sub

    Private Sub TextBox217_TextChanged(sender As Object, e As EventArgs) Handles TextBox217.TextChanged
        Form1.kyouka(16) = TextBox217.Text
    End Sub

    Private Sub TextBox218_TextChanged(sender As Object, e As EventArgs) Handles TextBox218.TextChanged
        Form1.kyouka(17) = TextBox218.Text
    End Sub

    Private Sub TextBox219_TextChanged(sender As Object, e As EventArgs) Handles TextBox219.TextChanged
        Form1.kyouka(18) = TextBox219.Text
    End Sub

    Private Sub TextBox220_TextChanged(sender As Object, e As EventArgs) Handles TextBox220.TextChanged
        Form1.kyouka(19) = TextBox220.Text
    End Sub

    Private Sub TextBox221_TextChanged(sender As Object, e As EventArgs) Handles TextBox221.TextChanged
        ' This is the highest slot written here, so kyouka must accept index 20.
        Form1.kyouka(20) = TextBox221.Text
    End Sub

    ''' <summary>
    ''' Each of these six boxes rebuilds the whole yearly table on every change. A half-typed value
    ''' is therefore passed through 年間時数表, and filling several of these boxes from code recomputes
    ''' the table once per box.
    ''' </summary>
    Private Sub TextBox222_TextChanged(sender As Object, e As EventArgs) Handles TextBox222.TextChanged
        年間時数表()
    End Sub

    Private Sub TextBox237_TextChanged(sender As Object, e As EventArgs) Handles TextBox237.TextChanged
        年間時数表()
    End Sub

    Private Sub TextBox252_TextChanged(sender As Object, e As EventArgs) Handles TextBox252.TextChanged
        年間時数表()
    End Sub

    Private Sub TextBox232_TextChanged(sender As Object, e As EventArgs) Handles TextBox232.TextChanged
        年間時数表()
    End Sub

    Private Sub TextBox247_TextChanged(sender As Object, e As EventArgs) Handles TextBox247.TextChanged
        年間時数表()
    End Sub

    Private Sub TextBox262_TextChanged(sender As Object, e As EventArgs) Handles TextBox262.TextChanged
        年間時数表()
    End Sub

End Class
