''' <summary>
''' The RF002 screen that the main menu opens. Nothing else in the program says what it holds, so
''' it is a plain form titled with its code.
''' </summary>
Public Class RF002
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "RF002"
    End Sub

End Class
