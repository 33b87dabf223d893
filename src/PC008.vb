''' <summary>
''' The PC008 screen that the main menu opens. Nothing else in the program says what it holds, so
''' it is a plain form titled with its code that gives its menu link back when it closes.
''' </summary>
Public Class PC008
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PC008"
    End Sub

    Private Sub PC008_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPC008.Enabled = True
    End Sub

End Class
