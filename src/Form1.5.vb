Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Button13 is Public, so code outside this assembly can reach it, unlike the Friend controls.
    ''' </summary>
    Public WithEvents Button13 As Button
End Class
