Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TextBox172 to TextBox177 fill bcontd slots 1 to 6 in order, the slot being the box number
    ''' minus 171: TextBox172 gives 172 - 171 = 1. The text is stored exactly as typed, with no
    ''' trimming or number check.
    ''' </summary>
    Private Sub TextBox172_TextChanged(sender As Object, e As EventArgs) Handles TextBox172.TextChanged
        Form1.bcontd(1) = TextBox172.Text
    End Sub

    Private Sub TextBox173_TextChanged(sender As Object, e As EventArgs) Handles TextBox173.TextChanged
        Form1.bcontd(2) = TextBox173.Text
    End Sub

    Private Sub TextBox174_TextChanged(sender As Object, e As EventArgs) Handles TextBox174.TextChanged
        ' Example of the offset: 174 - 171 = 3, so this box owns bcontd(3), and no other handler
        ' here writes that slot.
        Form1.bcontd(3) = TextBox174.Text
    End Sub

    Private Sub TextBox175_TextChanged(sender As Object, e As EventArgs) Handles TextBox175.TextChanged
        Form1.bcontd(4) = TextBox175.Text
    End Sub

    Private Sub TextBox176_TextChanged(sender As Object, e As EventArgs) Handles TextBox176.TextChanged
        Form1.bcontd(5) = TextBox176.Text
    End Sub

    Private Sub TextBox177_TextChanged(sender As Object, e As EventArgs) Handles TextBox177.TextChanged
        ' TextBox177 is the last of the bcontd run, so bcontd must accept index 6. Slot 0 is never
        ' assigned from this screen.
        Form1.bcontd(6) = TextBox177.Text
    End Sub

    Private Sub TextBox178_TextChanged(sender As Object, e As EventArgs) Handles TextBox178.TextChanged
        ' subjectorigin and subjectchange are filled in pairs, for n from 1 to 12. TextBox(177+n)
        ' writes subjectorigin(n), and TextBox(189+n) writes subjectchange(n). The handlers
        ' alternate between the two runs, so the box numbers below jump by 12 and back.
        Form1.subjectorigin(1) = TextBox178.Text
    End Sub

    Private Sub TextBox190_TextChanged(sender As Object, e As EventArgs) Handles TextBox190.TextChanged
        ' TextBox190 is 189 + 1, so it sets subjectchange(1), the partner of the subjectorigin(1)
        ' that TextBox178 sets just above. Editing one box of a pair leaves the other slot as it
        ' was.
        Form1.subjectchange(1) = TextBox190.Text
    End Sub

    Private Sub TextBox179_TextChanged(sender As Object, e As EventArgs) Handles TextBox179.TextChanged
        Form1.subjectorigin(2) = TextBox179.Text
    End Sub

    Private Sub TextBox191_TextChanged(sender As Object, e As EventArgs) Handles TextBox191.TextChanged
        Form1.subjectchange(2) = TextBox191.Text
    End Sub

    Private Sub TextBox180_TextChanged(sender As Object, e As EventArgs) Handles TextBox180.TextChanged
        Form1.subjectorigin(3) = TextBox180.Text
    End Sub

    Private Sub TextBox192_TextChanged(sender As Object, e As EventArgs) Handles TextBox192.TextChanged
        Form1.subjectchange(3) = TextBox192.Text
    End Sub

    Private Sub TextBox181_TextChanged(sender As Object, e As EventArgs) Handles TextBox181.TextChanged
        Form1.subjectorigin(4) = TextBox181.Text
    End Sub

    Private Sub TextBox193_TextChanged(sender As Object, e As EventArgs) Handles TextBox193.TextChanged
        Form1.subjectchange(4) = TextBox193.Text
    End Sub

    Private Sub TextBox182_TextChanged(sender As Object, e As EventArgs) Handles TextBox182.TextChanged
        ' TextBox182 writes subjectorigin(5) because 182 - 177 = 5. Its partner TextBox194 writes
        ' subjectchange(5) because 194 - 189 = 5.
        Form1.subjectorigin(5) = TextBox182.Text
    End Sub

    Private Sub TextBox194_TextChanged(sender As Object, e As EventArgs) Handles TextBox194.TextChanged
        Form1.subjectchange(5) = TextBox194.Text
    End Sub

    Private Sub TextBox183_TextChanged(sender As Object, e As EventArgs) Handles TextBox183.TextChanged
        Form1.subjectorigin(6) = TextBox183.Text
    End Sub

    Private Sub TextBox195_TextChanged(sender As Object, e As EventArgs) Handles TextBox195.TextChanged
        Form1.subjectchange(6) = TextBox195.Text
    End Sub

    Private Sub TextBox184_TextChanged(sender As Object, e As EventArgs) Handles TextBox184.TextChanged
        Form1.subjectorigin(7) = TextBox184.Text
    End Sub

    Private Sub TextBox196_TextChanged(sender As Object, e As EventArgs) Handles TextBox196.TextChanged
        Form1.subjectchange(7) = TextBox196.Text
    End Sub

    Private Sub TextBox185_TextChanged(sender As Object, e As EventArgs) Handles TextBox185.TextChanged
        Form1.subjectorigin(8) = TextBox185.Text
    End Sub

    Private Sub TextBox197_TextChanged(sender As Object, e As EventArgs) Handles TextBox197.TextChanged
        Form1.subjectchange(8) = TextBox197.Text
    End Sub

    Private Sub TextBox186_TextChanged(sender As Object, e As EventArgs) Handles TextBox186.TextChanged
        Form1.subjectorigin(9) = TextBox186.Text
    End Sub

    Private Sub TextBox198_TextChanged(sender As Object, e As EventArgs) Handles TextBox198.TextChanged
        Form1.subjectchange(9) = TextBox198.Text
    End Sub

    Private Sub TextBox187_TextChanged(sender As Object, e As EventArgs) Handles TextBox187.TextChanged
        Form1.subjectorigin(10) = TextBox187.Text
    End Sub

    Private Sub TextBox199_TextChanged(sender As Object, e As EventArgs) Handles TextBox199.TextChanged
        Form1.subjectchange(10) = TextBox199.Text
    End Sub

    Private Sub TextBox188_TextChanged(sender As Object, e As EventArgs) Handles TextBox188.TextChanged
        Form1.subjectorigin(11) = TextBox188.Text
    End Sub

    Private Sub TextBox200_TextChanged(sender As Object, e As EventArgs) Handles TextBox200.TextChanged
        Form1.subjectchange(11) = TextBox200.Text
    End Sub

    Private Sub TextBox189_TextChanged(sender As Object, e As EventArgs) Handles TextBox189.TextChanged
        ' TextBox189 ends the subjectorigin run at slot 12, and TextBox201 below ends
        ' subjectchange at slot 12, so both arrays must accept index 12.
        Form1.subjectorigin(12) = TextBox189.Text
    End Sub

    Private Sub TextBox201_TextChanged(sender As Object, e As EventArgs) Handles TextBox201.TextChanged
        Form1.subjectchange(12) = TextBox201.Text
    End Sub

    Private Sub TextBox202_TextChanged(sender As Object, e As EventArgs) Handles TextBox202.TextChanged
        ' kyouka is one straight run: TextBox(201+n) writes kyouka(n) for n from 1 to 20. Its
        ' first box, TextBox202, follows directly on TextBox201, where the subjectchange boxes
        ' end.
        Form1.kyouka(1) = TextBox202.Text
    End Sub

    Private Sub TextBox203_TextChanged(sender As Object, e As EventArgs) Handles TextBox203.TextChanged
        Form1.kyouka(2) = TextBox203.Text
    End Sub

    ''' <summary>
    ''' TextChanged fires on every keystroke and also when code assigns Text, so the slot is
    ''' overwritten at once, and clearing the box stores an empty string. Slot 0 is never written
    ''' from this screen.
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
        ' Example of the kyouka offset: 209 - 201 = 8, so this box fills kyouka(8). Keeping each
        ' box exactly 201 above its slot is what lets the slot be read off the box number.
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
        ' TextBox215 gives 215 - 201 = 14, so kyouka(14). Like every handler here, it only assigns
        ' and does not refresh any other control.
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

    ''' <summary>
    ''' TextBox237 is 15 past TextBox222, and TextBox252 is 15 past TextBox237. The call takes no
    ''' argument and the sender is ignored, so 年間時数表 cannot tell which of the six boxes changed.
    ''' </summary>
    Private Sub TextBox237_TextChanged(sender As Object, e As EventArgs) Handles TextBox237.TextChanged
        年間時数表()
    End Sub

    Private Sub TextBox252_TextChanged(sender As Object, e As EventArgs) Handles TextBox252.TextChanged
        年間時数表()
    End Sub

    ''' <summary>
    ''' The second group, TextBox232, 247 and 262, is also spaced 15 apart and begins 10 past
    ''' TextBox222. It triggers the same argument-free rebuild as the first group.
    ''' </summary>
    Private Sub TextBox232_TextChanged(sender As Object, e As EventArgs) Handles TextBox232.TextChanged
        年間時数表()
    End Sub

    Private Sub TextBox247_TextChanged(sender As Object, e As EventArgs) Handles TextBox247.TextChanged
        年間時数表()
    End Sub

    ''' <summary>
    ''' TextBox262 is the last box wired to 年間時数表 here. None of these six handlers stores its own
    ''' text in a Form1 array, unlike the handlers above.
    ''' </summary>
    Private Sub TextBox262_TextChanged(sender As Object, e As EventArgs) Handles TextBox262.TextChanged
        年間時数表()
    End Sub

End Class
