''' <summary>
''' The DELINV4 screen that the main menu opens. Nothing else in the program says what it holds, so
''' it is a plain form titled with its code.
''' </summary>
Public Class DELINV4
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "DELINV4"
    End Sub

End Class
