Partial Class pos
    Inherits System.Windows.Forms.Form

End Class
