''' <summary>
''' The EX023 screen that the main menu opens. Nothing else in the program says what it holds, so
''' it is a plain form titled with its code that gives its menu link back when it closes.
''' </summary>
Public Class EX023
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "EX023"
    End Sub

    Private Sub EX023_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavEX023.Enabled = True
    End Sub

End Class
