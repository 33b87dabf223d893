Partial Class PF005
    Inherits System.Windows.Forms.Form

End Class
