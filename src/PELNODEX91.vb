''' <summary>
''' The PELNODEX91 screen that the main menu opens. Nothing else in the program says what it holds, so
''' it is a plain form titled with its code.
''' </summary>
Public Class PELNODEX91
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PELNODEX91"
    End Sub

End Class
