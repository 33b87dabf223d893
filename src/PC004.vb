''' <summary>
''' The PC004 screen that the main menu opens. Nothing else in the program says what it holds, so
''' it is a plain form titled with its code that gives its menu link back when it closes.
''' </summary>
Public Class PC004
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PC004"
    End Sub

    Private Sub PC004_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPC004.Enabled = True
    End Sub

End Class
