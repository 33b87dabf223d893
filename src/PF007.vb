''' <summary>
''' The PF007 screen that the main menu opens. Nothing else in the program says what it holds, so
''' it is a plain form titled with its code.
''' </summary>
Public Class PF007
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PF007"
    End Sub

End Class
