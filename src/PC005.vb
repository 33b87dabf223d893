''' <summary>
''' The PC005 screen that the main menu opens. Nothing else in the program says what it holds, so
''' it is a plain form titled with its code that gives its menu link back when it closes.
''' </summary>
Public Class PC005
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PC005"
    End Sub

    Private Sub PC005_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPC005.Enabled = True
    End Sub

End Class
