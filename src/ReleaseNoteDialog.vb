''' <summary>
''' The release-note dialog that MainMenu.btnReleaseNote_Click opens. No release notes ship with
''' the program, so it is a plain dialog with its title.
''' </summary>
Public Class ReleaseNoteDialog
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Release Note"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    End Sub

End Class
